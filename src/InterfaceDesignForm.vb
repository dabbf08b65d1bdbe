''' <summary>
''' Weight_Field_Name's row 1, one grid line a field: its column name, then its label. The menu's
''' Add items and SearchForm's captions read the labels when they next load.
''' </summary>
Public Class InterfaceDesignForm

    Private Sub InterfaceDesignForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub InterfaceDesignForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim row As DataRow = SettingRow.Load("Weight_Field_Name")
        If row Is Nothing Then Return
        Dim labels As New DataTable()
        labels.Columns.Add("Field")
        labels.Columns.Add("Label")
        For Each column As DataColumn In row.Table.Columns
            If column.ColumnName <> "ID" Then labels.Rows.Add(column.ColumnName, row(column).ToString())
        Next
        DataGridView1.DataSource = labels
        DataGridView1.Columns("Field").ReadOnly = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A label still being typed is taken as it stands.
        DataGridView1.EndEdit()
        Dim labels As IEnumerable(Of DataRow) = CType(DataGridView1.DataSource, DataTable).Rows.Cast(Of DataRow)()
        SettingRow.Save("Weight_Field_Name", labels.Select(Function(r) r("Field").ToString()), labels.Select(Function(r) r("Label").ToString()))
    End Sub
End Class
