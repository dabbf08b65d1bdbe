Imports System.Data.OleDb

Public Class SearchForm

    ' Load event handler
    Private Sub SearchForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fild_load sets the captions first. LoadWeightData then shows every row with raw column
        ' names, because captions and hidden columns are applied only by a search.
        Fild_load() ' লোড ফংশন কল করা
        LoadWeightData() ' ডেটা লোড করা
        LoadComboBoxData() ' কম্বো বক্সে ডেটা লোড করা
    End Sub
    Private Sub SearchForm_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Enable and restore the Menu form
        MenuForm.Enabled = True
        ' MenuForm is the VB default form instance. It is enabled and shown whichever way this
        ' form closes.
        MenuForm.Show()
    End Sub


    Public Sub Fild_load()
        ' SELECT statement to query the Weight_Field_Name table
        Dim selectFieldNameQuery As String = "SELECT * FROM Weight_Field_Name WHERE ID = @ID"
        Dim id As String = "1"
        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()

                Using cmd As New OleDbCommand(selectFieldNameQuery, conn)
                    ' সঠিকভাবে ID যোগ করা
                    cmd.Parameters.AddWithValue("@ID", id)

                    Using reader As OleDbDataReader = cmd.ExecuteReader()
                        If reader.Read() Then
                            ' স্ট্রিং হিসেবে পড়া উচিত
                            Me.CheckBox1.Text = reader("Vhicale").ToString()
                            Me.CheckBox2.Text = reader("Material_name").ToString()
                            Me.CheckBox3.Text = reader("Sender_name").ToString()
                            Me.CheckBox4.Text = reader("Receiver_name").ToString()
                            Me.CheckBox5.Text = reader("Ship_Name").ToString()
                            Me.CheckBox6.Text = reader("Weight_Type").ToString()
                            Me.CheckBox7.Text = reader("Material_Price").ToString()
                            Me.CheckBox8.Text = reader("Wheel").ToString()
                        Else
                            MessageBox.Show("No data found for the selected Weight_id.")
                        End If
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show("ডেটা লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Sub Searchbtn_Click(sender As Object, e As EventArgs) Handles Searchbtn.Click
        ' Both bounds are midnight and BETWEEN includes them, so the end bound is the midnight after
        ' the end date: a Net_weightS value with a time on the end date falls inside the range. A
        ' start date after the end date returns nothing.
        Dim startDate As DateTime = DateTimePicker1.Value.Date
        Dim endDate As DateTime = DateTimePicker2.Value.Date.AddDays(1)

        ' Create a list to hold the conditions for the SQL query
        Dim searchConditions As New List(Of String)
        ' Values for the condition parameters, in the order of the conditions
        Dim searchValues As New List(Of String)

        ' Add conditions for the selected checkboxes
        If CheckBox1.Checked AndAlso ComboBox1.Text <> "" Then
            ' A checked box whose combo text is empty adds no condition. Because the handler
            ' allows only one checked box, at most one condition is added.
            searchConditions.Add("Vhicale = ?")
            searchValues.Add(ComboBox1.Text)
        End If
        If CheckBox2.Checked AndAlso ComboBox2.Text <> "" Then
            searchConditions.Add("Material_name = ?")
            searchValues.Add(ComboBox2.Text)
        End If
        If CheckBox3.Checked AndAlso ComboBox3.Text <> "" Then
            searchConditions.Add("Sender_name = ?")
            searchValues.Add(ComboBox3.Text)
        End If
        If CheckBox4.Checked AndAlso ComboBox4.Text <> "" Then
            searchConditions.Add("Receiver_name = ?")
            searchValues.Add(ComboBox4.Text)
        End If
        If CheckBox5.Checked AndAlso ComboBox5.Text <> "" Then
            searchConditions.Add("Ship_Name = ?")
            searchValues.Add(ComboBox5.Text)
        End If
        If CheckBox6.Checked AndAlso ComboBox6.Text <> "" Then
            searchConditions.Add("Weight_Type = ?")
            searchValues.Add(ComboBox6.Text)
        End If
        If CheckBox7.Checked AndAlso ComboBox7.Text <> "" Then
            searchConditions.Add("Material_Price = ?")
            searchValues.Add(ComboBox7.Text)
        End If
        If CheckBox8.Checked AndAlso ComboBox8.Text <> "" Then
            searchConditions.Add("Wheel = ?")
            searchValues.Add(ComboBox8.Text)
        End If


        ' Add date range condition. The slashes are escaped so that they stay slashes whatever the
        ' culture's date separator.
        Dim query As String = $"SELECT * FROM Weight_Table WHERE Net_weightS BETWEEN #{startDate:MM\/dd\/yyyy}# AND #{endDate:MM\/dd\/yyyy}#"

        ' If there are conditions for checkboxes, add them to the query
        If searchConditions.Count > 0 Then
            ' Every condition is ANDed after the date range, so the date filter always applies.
            ' With no usable condition, the search returns the whole date range.
            query &= " AND " & String.Join(" AND ", searchConditions)
        End If

        ' Sort results by Weight_id in ascending order
        query &= " ORDER BY Weight_id ASC"

        ' Execute the query
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()

                ' Fetching header names from Weight_Field_Name table for ID 1
                Dim headerQuery As String = "SELECT * FROM Weight_Field_Name WHERE ID = 1"
                Dim headerCommand As New OleDbCommand(headerQuery, connection)
                Dim headerReader As OleDbDataReader = headerCommand.ExecuteReader()

                ' Create Dictionary to hold column headers
                Dim headerNames As New Dictionary(Of String, String)()

                ' With no row for ID 1 the dictionary stays empty and every column shows its
                ' database name.
                If headerReader.Read() Then
                    ' Loop through all columns and map them to their corresponding header names
                    For i As Integer = 0 To headerReader.FieldCount - 1
                        Dim columnName As String = headerReader.GetName(i) ' Column name
                        Dim headerName As String = headerReader(i).ToString() ' Header name from Weight_Field_Name table

                        ' Add to dictionary only if header name is not null or empty
                        If Not String.IsNullOrWhiteSpace(headerName) Then
                            ' Keys are Weight_Field_Name column names. A grid column gets a
                            ' caption only when Weight_Table has a column with exactly the same
                            ' name, and blank captions are skipped so that column keeps its own
                            ' name.
                            headerNames(columnName) = headerName
                        End If
                    Next
                End If
                ' The reader must be closed before Fill runs a second command on the same
                ' connection, because OLE DB allows only one open reader per connection.
                headerReader.Close()

                ' Fetching data from Weight_Table
                Dim dataAdapter As New OleDbDataAdapter(query, connection)
                ' OLE DB ignores parameter names and binds each "?" by position. Values must be
                ' added in the same order as searchConditions, and the date range takes no
                ' parameters because its dates are written into the SQL as literals.
                For Each value As String In searchValues
                    dataAdapter.SelectCommand.Parameters.AddWithValue("?", value)
                Next
                Dim dataTable As New DataTable()
                dataAdapter.Fill(dataTable)

                ' Check if any data is found
                If dataTable.Rows.Count = 0 Then
                    MessageBox.Show("ডেটা পাওয়া যায়নি।")
                    DataGridView1.DataSource = Nothing
                    ' An empty result clears the grid and returns before the captions and hidden
                    ' columns are set.
                    Return
                End If

                ' Set DataGridView data source
                DataGridView1.DataSource = dataTable

                ' Set the headers for the DataGridView based on Weight_Field_Name values
                For Each column As DataGridViewColumn In DataGridView1.Columns
                    Dim headerName As String = If(headerNames.ContainsKey(column.Name), headerNames(column.Name), column.Name)
                    column.HeaderText = headerName
                Next

                ' Hide unwanted columns if present (ID and Net_weightS)
                If DataGridView1.Columns.Contains("ID") Then
                    ' Hidden columns stay in the Columns collection, so Button2 still copies ID
                    ' and Net_weightS into the report.
                    DataGridView1.Columns("ID").Visible = False
                End If
                If DataGridView1.Columns.Contains("Net_weightS") Then
                    DataGridView1.Columns("Net_weightS").Visible = False
                End If

            Catch ex As Exception
                MessageBox.Show("ত্রুটি: " & ex.Message)
            End Try
        End Using
    End Sub

    ' CheckChangedEventHandler for all checkboxes
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged, CheckBox6.CheckedChanged, CheckBox7.CheckedChanged, CheckBox8.CheckedChanged
        ' Static keeps the flag between calls. Setting Checked below raises this handler again,
        ' and the flag makes those nested calls return at once.
        Static isUpdating As Boolean = False
        If isUpdating Then Return

        ' sender is Object, so .Checked is late-bound and this compiles only with Option Strict
        ' Off. Unchecking a box does nothing here, so no box can be checked, which leaves only the
        ' date filter.
        If sender.Checked Then
            isUpdating = True
            ' একবারে একটি চেকবক্স নির্বাচন করা
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox8.Checked = False

            ' Re-checking the sender raises the event again, but the flag is still set, so the
            ' call returns.
            sender.Checked = True
            isUpdating = False
        End If
    End Sub

    ' শুধুমাত্র ComboBox এ unique মান লোড করার ফাংশন
    Private Sub LoadComboBoxData()
        Dim conn As New OleDbConnection(DBconnection.ConnectionString)

        Try
            conn.Open()

            ' অনন্য (distinct) মান লোড করার জন্য কুয়েরি
            Dim queries As New Dictionary(Of String, String) From {
            {"Vhicale", "SELECT DISTINCT Vhicale FROM Weight_Table ORDER BY Vhicale ASC"},
            {"Material_name", "SELECT DISTINCT Material_name FROM Weight_Table ORDER BY Material_name ASC"},
            {"Sender_name", "SELECT DISTINCT Sender_name FROM Weight_Table ORDER BY Sender_name ASC"},
            {"Receiver_name", "SELECT DISTINCT Receiver_name FROM Weight_Table ORDER BY Receiver_name ASC"},
            {"Ship_Name", "SELECT DISTINCT Ship_Name FROM Weight_Table ORDER BY Ship_Name ASC"},
            {"Weight_Type", "SELECT DISTINCT Weight_Type FROM Weight_Table ORDER BY Weight_Type ASC"},
            {"Material_Price", "SELECT DISTINCT Material_Price FROM Weight_Table ORDER BY Material_Price ASC"},
            {"Wheel", "SELECT DISTINCT Wheel FROM Weight_Table ORDER BY Wheel ASC"}}

            ' কম্বো বক্সগুলো খালি করা
            ComboBox1.Items.Clear()
            ComboBox2.Items.Clear()
            ComboBox3.Items.Clear()
            ComboBox4.Items.Clear()
            ComboBox5.Items.Clear()
            ComboBox6.Items.Clear()
            ComboBox7.Items.Clear()
            ComboBox8.Items.Clear()

            ' ডাটাবেস থেকে ডেটা নিয়ে কম্বো বক্সগুলো পূর্ণ করা
            For Each entry In queries
                Dim query As String = entry.Value
                Dim cmd As New OleDbCommand(query, conn)

                Using reader As OleDbDataReader = cmd.ExecuteReader()
                    ' Each key is matched by name, so the order in which the dictionary is read
                    ' does not matter.
                    Select Case entry.Key
                        Case "Vhicale"
                            While reader.Read()
                                ' DISTINCT returns NULL as one row, which appears as an empty
                                ' item.
                                ComboBox1.Items.Add(reader("Vhicale").ToString())
                            End While
                        Case "Material_name"
                            While reader.Read()
                                ComboBox2.Items.Add(reader("Material_name").ToString())
                            End While
                        Case "Sender_name"
                            While reader.Read()
                                ComboBox3.Items.Add(reader("Sender_name").ToString())
                            End While
                        Case "Receiver_name"
                            While reader.Read()
                                ComboBox4.Items.Add(reader("Receiver_name").ToString())
                            End While
                        Case "Ship_Name"
                            While reader.Read()
                                ComboBox5.Items.Add(reader("Ship_Name").ToString())
                            End While
                        Case "Weight_Type"
                            While reader.Read()
                                ComboBox6.Items.Add(reader("Weight_Type").ToString())
                            End While
                        Case "Material_Price"
                            While reader.Read()
                                ComboBox7.Items.Add(reader("Material_Price").ToString())
                            End While
                        Case "Wheel"
                            While reader.Read()
                                ComboBox8.Items.Add(reader("Wheel").ToString())
                            End While
                    End Select
                End Using
            Next

        Catch ex As Exception
            MsgBox("Error loading ComboBox data: " & ex.Message, MsgBoxStyle.Critical, "Database Error")
        Finally
            ' The connection is opened outside a Using block, so this Finally is what closes it
            ' after a failed query.
            conn.Close()
        End Try
    End Sub



    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Create a new DataTable to hold the data
        Dim exportTable As New DataTable()

        ' Add columns to the DataTable based on DataGridView headers
        For Each column As DataGridViewColumn In DataGridView1.Columns
            ' Columns keep their database names, which the report's totals look for, and carry
            ' their captions for its headings.
            exportTable.Columns.Add(column.Name).Caption = column.HeaderText
        Next

        ' Add rows from DataGridView to DataTable
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow Then ' Ensure we don't include the new row placeholder
                Dim dataRow As DataRow = exportTable.NewRow()
                For colIndex As Integer = 0 To DataGridView1.Columns.Count - 1
                    ' Cells bound to database nulls hold DBNull, which becomes an empty string.
                    ' Every value is copied as text, so the report gets no numeric or date types.
                    dataRow(colIndex) = row.Cells(colIndex).Value?.ToString() ' Handle null values
                Next
                exportTable.Rows.Add(dataRow)
            End If
        Next

        ' Create and show the report form
        Dim reportForm As New ReportDATE()
        ' The report gets a separate table, so changing the grid afterwards does not affect an open
        ' report.
        reportForm.GridData = exportTable
        reportForm.Show()
    End Sub

    ''' <summary>
    ''' SenderReport reads this form's check boxes to pick its Crystal report.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        SenderReport.Show()
    End Sub

    ''' <summary>
    ''' Mails the grid's visible columns, the captions first and then one line a row, from the Email
    ''' settings' address through their SMTP server to the address the user gives.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim settings As DataRow = SettingRow.Load("Email_Setting_Table")
        If settings Is Nothing Then Return
        Dim recipient As String = InputBox("ইমেইল ঠিকানা দিন:", "Send Email", settings("Email").ToString())
        If String.IsNullOrWhiteSpace(recipient) Then
            MessageBox.Show("অনুগ্রহ করে একটি ইমেইল ঠিকানা দিন।")
            Return
        End If

        Dim columns = DataGridView1.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex)
        Dim body As New System.Text.StringBuilder()
        body.AppendLine(String.Join(vbTab, columns.Select(Function(c) c.HeaderText)))
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow Then body.AppendLine(String.Join(vbTab, columns.Select(Function(c) row.Cells(c.Index).Value?.ToString())))
        Next

        Try
            Using client As New System.Net.Mail.SmtpClient(settings("Smtp_Host").ToString(), CInt(settings("Smtp_Port")))
                client.Credentials = New System.Net.NetworkCredential(settings("Email").ToString(), settings("Password").ToString())
                client.Send(settings("Email").ToString(), recipient, "Weight Report", body.ToString())
            End Using
            MessageBox.Show("ইমেইল সফলভাবে পাঠানো হয়েছে।")
        Catch ex As Exception
            MessageBox.Show("ইমেইল পাঠাতে সমস্যা হয়েছে: " & ex.Message)
        End Try
    End Sub

    Private Sub LoadWeightData()
        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()

                ' Weight_Table এর ডেটা ফেচ করার কুয়েরি
                Dim query As String = "SELECT * FROM Weight_Table"
                Dim adapter As New OleDbDataAdapter(query, conn)
                Dim dataTable As New DataTable()

                ' ডেটা ফেচ করা
                adapter.Fill(dataTable)

                ' DataGridView-তে ডেটা যুক্ত করা
                DataGridView1.DataSource = dataTable

            Catch ex As Exception
                ' এরর হ্যান্ডলিং
                MessageBox.Show("ডেটা লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

End Class
