' Picks a Crystal Reports file according to which checkbox is checked on SearchForm. It points
' every table in the report at DBbakup.accdb in the startup folder and shows the report in
' CrystalReportViewer1. Closing disposes the report and re-enables MenuForm.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class SenderReport


    Private Sub SenderReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim reportPath As String

        ' The checks run in this fixed order, so when several boxes are checked the earliest one
        ' wins; CheckBox1 and CheckBox2 both lead to CrystalReport7.rpt.
        If SearchForm.CheckBox3.Checked Then
            reportPath = Application.StartupPath & "\CrystalReport1.rpt"
        ElseIf SearchForm.CheckBox4.Checked Then
            reportPath = Application.StartupPath & "\CrystalReport2.rpt"
        ElseIf SearchForm.CheckBox5.Checked Then
            reportPath = Application.StartupPath & "\CrystalReport3.rpt"
        ElseIf SearchForm.CheckBox6.Checked Then
            reportPath = Application.StartupPath & "\CrystalReport4.rpt"
        ElseIf SearchForm.CheckBox7.Checked Then
            reportPath = Application.StartupPath & "\CrystalReport5.rpt"
        ElseIf SearchForm.CheckBox8.Checked Then
            reportPath = Application.StartupPath & "\CrystalReport6.rpt"
        ElseIf SearchForm.CheckBox1.Checked Then
            reportPath = Application.StartupPath & "\CrystalReport7.rpt"
        ElseIf SearchForm.CheckBox2.Checked Then
            reportPath = Application.StartupPath & "\CrystalReport7.rpt"
        Else

            ' With no box checked, nothing is loaded and the viewer stays empty.
            MessageBox.Show("অপরিচিত বিল টাইপ। রিপোর্ট লোড করা সম্ভব হয়নি।", "ত্রুটি", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Try
            Dim crystalReport As New ReportDocument()
            crystalReport.Load(reportPath)

            Dim connInfo As New ConnectionInfo With {
                .ServerName = "MS Access Database",
                .DatabaseName = Application.StartupPath & "\DBbakup.accdb",
                .UserID = "admin",
                .Password = "YOUR_DB_PASSWORD"
            }

            ' Log-on details are set table by table, so each table in the report reads from the
            ' database file given above.
            For Each reportTable As Table In crystalReport.Database.Tables
                Dim logOnInfo As TableLogOnInfo = reportTable.LogOnInfo
                logOnInfo.ConnectionInfo = connInfo
                reportTable.ApplyLogOnInfo(logOnInfo)
            Next

            ' The viewer holds the loaded document as its source so that the Closed handler can
            ' find it again and dispose it.
            CrystalReportViewer1.ReportSource = crystalReport
            CrystalReportViewer1.RefreshReport()

        Catch ex As Exception
            MessageBox.Show("রিপোর্ট লোড করতে সমস্যা হয়েছে: " & ex.Message, "ত্রুটি", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub SenderReport_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' The report document is released with the window that shows it.
        TryCast(CrystalReportViewer1.ReportSource, ReportDocument)?.Dispose()
        MenuForm.Enabled = True
    End Sub

End Class
