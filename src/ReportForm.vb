' Builds a printable weighing report for the weight ID typed in TextBox1. LoadReportData runs on
' form load and on reload: it reads the matching Weight_Table row plus the ID 1 rows of
' Company_Name_Table and Weight_Field_Name over one OleDb connection. GenerateHtmlReport fills the
' placeholders of an HTML template from those current rows. The result is written to a temporary
' file and shown in WebBrowser1, which the print button then prints. Closing the form shows
' FristWeight.
Imports System.IO
Imports System.Data.OleDb

Public Class ReportForm

    Private Sub btnPrintReport_Click(sender As Object, e As EventArgs) Handles btnPrintReport.Click
        ' Document stays Nothing until a page has been loaded, so printing is refused before
        ' LoadReportData has shown a report.
        If WebBrowser1.Document IsNot Nothing Then
            WebBrowser1.ShowPrintDialog()
        Else
            MessageBox.Show("রিপোর্ট এখনো লোড হয়নি।")
        End If
    End Sub

    Private Sub LoadReportData()
        Dim weightId As String = TextBox1.Text
        ' An empty ID returns before any connection or command is opened.
        If String.IsNullOrEmpty(weightId) Then
            MessageBox.Show("দয়া করে ওজন আইডি দিন।")
            Return
        End If

        Dim conWeightReport As New OleDbConnection(DBconnection.ConnectionString)
        ' OleDb parameters are positional, so the "?" name is ignored and only the order of
        ' Parameters matters.
        Dim weightCmd As New OleDbCommand("SELECT * FROM Weight_Table WHERE Weight_id = ?", conWeightReport)
        weightCmd.Parameters.AddWithValue("?", weightId)

        ' Company details and field captions come only from the rows with ID 1 in their tables.
        Dim companyCmd As New OleDbCommand("SELECT * FROM Company_Name_Table WHERE ID = 1", conWeightReport)
        Dim fieldNameCmd As New OleDbCommand("SELECT * FROM Weight_Field_Name WHERE ID = 1", conWeightReport)

        Try
            conWeightReport.Open()

            Dim weightReader As OleDbDataReader = weightCmd.ExecuteReader()
            ' Only the first matching weight row is used; with no match, the Finally block still
            ' closes the connection.
            If Not weightReader.Read() Then
                MessageBox.Show("ওজন ডেটা পাওয়া যায়নি।")
                Return
            End If

            Dim companyReader As OleDbDataReader = companyCmd.ExecuteReader()
            companyReader.Read()

            Dim fieldNameReader As OleDbDataReader = fieldNameCmd.ExecuteReader()
            fieldNameReader.Read()

            ' Generating HTML content
            Dim htmlContent As String = GenerateHtmlReport(weightReader, companyReader, fieldNameReader)

            ' Save HTML content to a temporary file
            Dim tempFilePath As String = Path.Combine(Path.GetTempPath(), $"Weight_Report_{weightId}.html")
            ' The file name carries the weight ID, so reloading the same ID overwrites the earlier
            ' file.
            File.WriteAllText(tempFilePath, htmlContent, System.Text.Encoding.UTF8)

            ' Load the HTML file in WebBrowser control
            WebBrowser1.Navigate(tempFilePath)

            ' The readers are closed only after the HTML is built, because GenerateHtmlReport
            ' reads their current rows.
            weightReader.Close()
            companyReader.Close()
            fieldNameReader.Close()
        Catch ex As Exception
            ' This also catches errors from GenerateHtmlReport, such as an unreadable template or
            ' a column missing from a reader.
            MessageBox.Show("সমস্যা হয়েছে: " & ex.Message)
        Finally
            conWeightReport.Close()
        End Try
    End Sub

    ''' <summary>
    ''' For each name in columnNames, the lower-cased name fills two placeholders. For example,
    ''' "Driver_name" fills {{driver_name}} with the weight value, or "N/A" when it is null. It also
    ''' fills {{field_driver_name}} with the caption from Weight_Field_Name, or with "Driver_name"
    ''' itself when the caption is null. Replace swaps every occurrence and leaves the template
    ''' unchanged when a placeholder is absent.
    ''' </summary>
    Private Function GenerateHtmlReport(weightReader As OleDbDataReader, companyReader As OleDbDataReader, fieldNameReader As OleDbDataReader) As String
        ' Path to the HTML template
        Dim templatePath As String = Path.Combine(Application.StartupPath, "WeightReportTemplate.html")

        ' Read the HTML template
        Dim htmlTemplate As String = File.ReadAllText(templatePath)

        ' Replace company details
        htmlTemplate = htmlTemplate.Replace("{{company_name}}", If(companyReader("Company_name") Is DBNull.Value, "N/A", companyReader("Company_name").ToString()))
        htmlTemplate = htmlTemplate.Replace("{{company_address}}", If(companyReader("Company_Address") Is DBNull.Value, "N/A", companyReader("Company_Address").ToString()))
        htmlTemplate = htmlTemplate.Replace("{{company_mobile}}", If(companyReader("Company_Mobile") Is DBNull.Value, "N/A", companyReader("Company_Mobile").ToString()))

        ' Replace weight details
        Dim columnNames As String() = {
        "Weight_id", "Vhicale", "Weight_Price",
        "Driver_name", "Driver_mobile", "Material_name",
        "Material_Price", "Quantity", "Load_Operator",
        "Ship_Name", "Sender_name", "Sender_Address",
        "Sender_Mobile", "Receiver_name", "Receiver_Address",
        "Receiver_Mobile", "Unload_Operator", "Load_Weight",
        "Unload_Weight", "Net_Weight", "Dust",
        "Real_net", "Material_Price_Type", "Quantity_Type",
        "Load_Time", "Load_Date", "Unload_Time",
        "Unload_Date", "Net_Time", "Net_Date"
        }

        For Each columnName As String In columnNames
            htmlTemplate = htmlTemplate.Replace("{{" & columnName.ToLower() & "}}", If(weightReader(columnName) Is DBNull.Value, "N/A", weightReader(columnName).ToString()))
        Next

        ' Replace field names
        For Each columnName As String In columnNames
            ' Weight_Field_Name must have a column for every entry in columnNames, or the reader
            ' lookup throws.
            htmlTemplate = htmlTemplate.Replace("{{field_" & columnName.ToLower() & "}}", If(fieldNameReader(columnName) Is DBNull.Value, columnName, fieldNameReader(columnName).ToString()))
        Next

        ' Return the final HTML content
        Return htmlTemplate
    End Function

    ''' <summary>
    ''' The report loads as soon as the form opens, so TextBox1 must already hold an ID then, or the
    ''' empty-ID message is shown.
    ''' </summary>
    Private Sub ReportForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadReportData()
    End Sub

    Private Sub BtnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        LoadReportData()
    End Sub

    Private Sub ReportForm_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        FristWeight.Show()
    End Sub

End Class
