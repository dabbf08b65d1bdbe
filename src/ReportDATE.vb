' Lets the user choose columns of a supplied DataTable, turns those columns into a styled HTML
' page, and sends it to the print dialog. GridData has to be set before the form loads, because
' Load is the only place the CheckedListBox is filled with column names. The generate button
' collects the checked names and passes them with GridData to ConvertSelectedColumnsToHtmlTable,
' which returns the page as one string. That string is loaded into WebBrowser1, and its
' DocumentCompleted handler opens the print dialog. Printing therefore waits until the page has
' finished loading.
Imports System.Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared



Public Class ReportDATE
    ''' <summary>
    ''' The form reads this table twice: on Load, to list its columns, and on each generate click,
    ''' as the source of the rows.
    ''' </summary>
    Public Property GridData As DataTable
    Private Sub ReportDATE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Populate the CheckedListBox1 with column names
        If GridData IsNot Nothing Then
            ' Clearing first leaves the list holding exactly the table's columns, in column order.
            CheckedListBox1.Items.Clear()

            For Each col As DataColumn In GridData.Columns
                ' Each item is the plain column-name string. BtnGenerateReport_Click_1 reads it
                ' back with ToString and uses it as a key into GridData, so the item text must
                ' match ColumnName exactly.
                CheckedListBox1.Items.Add(col.ColumnName, False) ' Add column names as unchecked items
            Next
        End If

    End Sub
    ''' <summary>The item the last click on an item fell on.</summary>
    Private lastClicked As Integer = -1
    Private Sub CheckedListBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckedListBox1.MouseClick
        ' Find the item under the mouse click
        Dim index As Integer = CheckedListBox1.IndexFromPoint(e.Location)

        ' Check if the click was on a valid item (index >= 0 and within range)
        If index >= 0 AndAlso index < CheckedListBox1.Items.Count Then
            ' Toggle the check state of the item. The list box toggles an item itself when the
            ' item clicked before was the same one, so only a click on another item is toggled here.
            If index <> lastClicked Then CheckedListBox1.SetItemChecked(index, Not CheckedListBox1.GetItemChecked(index))
            ' The index is stored even when no toggle was made here, so a later click on the same
            ' item is left to the list box's own toggling.
            lastClicked = index
        End If
    End Sub

    ' Function to convert selected columns to HTML table with totals and styles
    Private Function ConvertSelectedColumnsToHtmlTable(dt As DataTable, selectedCols As List(Of String)) As String
        ' The whole page is built in one StringBuilder and returned as a single string for the
        ' WebBrowser.
        Dim sb As New StringBuilder()
        Dim rowsPerPage As Integer = 20
        ' The page count only feeds the summary, because the HTML is one unsplit table. For
        ' example, 45 rows / 20 is 2.25, which rounds up to 3, and 0 rows gives 0.
        Dim totalPages As Integer = Math.Ceiling(dt.Rows.Count / rowsPerPage)

        ' Decimal keeps exact sums of the parsed cell texts, and each sum starts at zero, so an
        ' empty table reports 0.00.
        Dim totalNetWeight As Decimal = 0
        Dim totalWeightPrice As Decimal = 0
        Dim totalPrice As Decimal = 0
        Dim totalRealNet As Decimal = 0
        Dim totalBanglaMon As Decimal = 0
        Dim totalLoadWeight As Decimal = 0
        Dim totalUnloadWeight As Decimal = 0

        ' These flags are set once from the selection by exact, case-sensitive name, so only these
        ' seven columns can be totalled. Any other selected column is shown but not summed.
        Dim showNetWeight = selectedCols.Contains("Net_Weight")
        Dim showWeightPrice = selectedCols.Contains("Weight_Price")
        Dim showTotalPrice = selectedCols.Contains("Total_Price")
        Dim showRealNet = selectedCols.Contains("Real_net")
        Dim showBanglaMon = selectedCols.Contains("Bangla_mon")
        Dim showLoadWeight = selectedCols.Contains("Load_Weight")
        Dim showUnloadWeight = selectedCols.Contains("Unload_Weight")

        ' Add styles to the table for better presentation
        sb.AppendLine("<html><head><style>")
        sb.AppendLine("body { font-family: Arial, sans-serif; margin: 20px; }")
        sb.AppendLine("table { border-collapse: collapse; width: 100%; margin-top: 20px; }")
        sb.AppendLine("th, td { border: 1px solid #ddd; padding: 10px; text-align: left; }")
        sb.AppendLine("th { background-color: #4CAF50; color: white; font-size: 14px; }")
        sb.AppendLine("tr:nth-child(even) { background-color: #f2f2f2; }")
        sb.AppendLine("tr:hover { background-color: #ddd; }")
        sb.AppendLine("td { font-size: 12px; }")
        sb.AppendLine("h2 { font-size: 18px; color: #333; }")
        sb.AppendLine("p { font-size: 14px; }")
        sb.AppendLine("</style></head><body>")

        ' Add a header for the report with title
        sb.AppendLine("<h2>Weight Report</h2>")

        sb.AppendLine("<table><tr>")
        ' Add table headers
        For Each colName As String In selectedCols
            ' The header shows the column Caption, which falls back to ColumnName when none is
            ' set. Every selected name must exist in dt, because Columns returns Nothing for an
            ' unknown name.
            sb.AppendFormat("<th>{0}</th>", dt.Columns(colName).Caption)
        Next
        sb.AppendLine("</tr>")

        ' Add table rows
        For Each row As DataRow In dt.Rows
            sb.AppendLine("<tr>")

            For Each col As String In selectedCols
                ' A DBNull cell becomes an empty string, so it prints as a blank cell and fails
                ' the TryParse below, adding nothing to any total.
                Dim value = If(IsDBNull(row(col)), "", row(col).ToString())
                sb.AppendFormat("<td>{0}</td>", value)

                ' Calculate totals
                If showNetWeight AndAlso col = "Net_Weight" Then
                    Dim num As Decimal
                    ' The sum is built from the same text that was printed. Text that doesn't
                    ' parse under the current culture is skipped, so cells "12.5", "", "abc" and
                    ' "7" total 19.5.
                    If Decimal.TryParse(value, num) Then totalNetWeight += num
                End If
                ' The same parse-and-add pattern is repeated for each totalled column, each adding
                ' only to its own sum.
                If col = "Weight_Price" Then
                    If showWeightPrice Then
                        Dim num As Decimal
                        If Decimal.TryParse(value, num) Then totalWeightPrice += num
                    End If
                End If
                If col = "Total_Price" Then
                    If showTotalPrice Then
                        Dim num As Decimal
                        If Decimal.TryParse(value, num) Then totalPrice += num
                    End If
                End If

                If col = "Real_net" Then
                    If showRealNet Then
                        Dim num As Decimal
                        If Decimal.TryParse(value, num) Then totalRealNet += num
                    End If
                End If

                If col = "Bangla_mon" Then
                    If showBanglaMon Then
                        Dim num As Decimal
                        If Decimal.TryParse(value, num) Then totalBanglaMon += num
                    End If
                End If

                If col = "Load_Weight" Then
                    If showLoadWeight Then
                        Dim num As Decimal
                        If Decimal.TryParse(value, num) Then totalLoadWeight += num
                    End If
                End If
                If col = "Unload_Weight" Then
                    If showUnloadWeight Then
                        Dim num As Decimal
                        If Decimal.TryParse(value, num) Then totalUnloadWeight += num
                    End If
                End If

            Next

            sb.AppendLine("</tr>")
        Next

        sb.AppendLine("</table>")

        ' Add a summary section with total rows, pages, and totals for selected columns

        ' Summary Table
        sb.AppendLine("<br/><div style='font-family: Arial, sans-serif; font-size: 14px; max-width: 600px;'>")
        sb.AppendLine("<h3 style='text-align: center; color: #2c3e50; margin-bottom: 15px;'>📊 Summary Report</h3>")
        sb.AppendLine("<table style='width: 100%; border-collapse: collapse; box-shadow: 0 2px 6px rgba(0,0,0,0.15);'>")

        ' Table Header
        sb.AppendLine("<thead><tr style='background-color: #34495e; color: white;'>")
        sb.AppendLine("<th style='padding: 10px; border: 1px solid #ccc; text-align: left;'>Metric</th>")
        sb.AppendLine("<th style='padding: 10px; border: 1px solid #ccc; text-align: right;'>Value</th>")
        sb.AppendLine("</tr></thead><tbody>")

        ' Summary Rows
        sb.AppendLine("<tr><td style='padding: 10px; border: 1px solid #ddd;'>Total Rows</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & dt.Rows.Count & "</td></tr>")
        ' Total Rows counts every row in dt, while Total Pages is the rounded-up count worked out
        ' above.
        sb.AppendLine("<tr><td style='padding: 10px; border: 1px solid #ddd;'>Total Pages</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & totalPages & "</td></tr>")

        ' A total row appears only for a selected column. N2 gives two decimals with group
        ' separators, so 1234.5 shows as 1,234.50 under an English culture.
        If showNetWeight Then
            sb.AppendLine("<tr><td style='padding: 10px; border: 1px solid #ddd;'>Total Net Weight</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & totalNetWeight.ToString("N2") & "</td></tr>")
        End If
        If showWeightPrice Then
            sb.AppendLine("<tr><td style='padding: 10px; border: 1px solid #ddd;'>Total Weight Price</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & totalWeightPrice.ToString("N2") & "</td></tr>")
        End If
        If showTotalPrice Then
            sb.AppendLine("<tr><td style='padding: 10px; border: 1px solid #ddd;'>Total Price</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & totalPrice.ToString("N2") & "</td></tr>")
        End If
        If showRealNet Then
            sb.AppendLine("<tr><td style='padding: 10px; border: 1px solid #ddd;'>Total Real Net</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & totalRealNet.ToString("N2") & "</td></tr>")
        End If
        If showBanglaMon Then
            sb.AppendLine("<tr><td style='padding: 10px; border: 1px solid #ddd;'>Total Bangla Mon</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & totalBanglaMon.ToString("N2") & "</td></tr>")
        End If
        If showLoadWeight Then
            sb.AppendLine("<tr><td style='padding: 10px; border: 1px solid #ddd;'>Total Load Weight</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & totalLoadWeight.ToString("N2") & "</td></tr>")
        End If
        If showUnloadWeight Then
            sb.AppendLine("<tr><td style='padding: 10px; border: 1px solid #ddd;'>Total Unload Weight</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & totalUnloadWeight.ToString("N2") & "</td></tr>")
        End If


        sb.AppendLine("</tbody></table></div>")


        ' The returned string holds the full document, from the opening html tag and styles to the
        ' closing summary table.
        Return sb.ToString()
    End Function

    Private Sub BtnGenerateReport_Click_1(sender As Object, e As EventArgs) Handles btnGenerateReport.Click
        ' Names are gathered in list order, which is GridData's column order, not the order they
        ' were clicked.
        Dim selectedCols As New List(Of String)

        ' Gather selected columns from CheckedListBox
        For Each item In CheckedListBox1.CheckedItems
            selectedCols.Add(item.ToString())
        Next

        ' With no columns checked, the method stops here, so no empty table is built and no print
        ' dialog opens.
        If selectedCols.Count = 0 Then
            MessageBox.Show("Please select at least one column to generate the report.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Convert the selected columns to HTML table with totals and styles
        Dim htmlData As String = ConvertSelectedColumnsToHtmlTable(GridData, selectedCols)

        ' Load HTML data into the WebBrowser control. It loads asynchronously, so the print dialog
        ' opens once it has loaded.
        WebBrowser1.DocumentText = htmlData
    End Sub

    ''' <summary>
    ''' This event fires after each new DocumentText has loaded, so each successful generate click
    ''' leads to one print dialog. A failure to show the dialog is caught and reported instead of
    ''' crashing the form.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Show print dialog in WebBrowser
        Try
            WebBrowser1.ShowPrintDialog()
        Catch ex As Exception
            MessageBox.Show("Error while generating and printing the report: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
