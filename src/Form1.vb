''' <summary>
''' Opens a Crystal Reports weight report when the form loads and shows it in the viewer. Label1's
''' text picks the report template. TextBox1 must hold a numeric ID before loading, and the report
''' is pointed at the Access database beside the executable. The report is then filtered to that
''' single record. Closing the form disposes the viewer's report and shows FristWeight.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim reportPath As String
        ' "bill1" selects WeightReport.rpt and "bill2" selects WeightReport1.rpt; any other text
        ' stops before the ID is checked.
        If Label1.Text = "bill1" Then

            reportPath = Application.StartupPath + "\WeightReport.rpt"

        ElseIf Label1.Text = "bill2" Then

            reportPath = Application.StartupPath + "\WeightReport1.rpt"
        Else

            MessageBox.Show("অপরিচিত বিল টাইপ। রিপোর্ট লোড করা সম্ভব হয়নি।", "ত্রুটি", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If



        Dim weightId As String = TextBox1.Text

        ' Blank or non-numeric IDs stop the load before any report file is opened.
        If String.IsNullOrWhiteSpace(weightId) OrElse Not IsNumeric(weightId) Then
            MessageBox.Show("Valid Weight ID প্রদান করুন।", "ত্রুটি", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If


        Try

            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            rpt.Load(reportPath)

            Dim conInfo As New CrystalDecisions.Shared.ConnectionInfo
            conInfo.ServerName = "MS Access Database"
            conInfo.DatabaseName = Application.StartupPath + "\DBbakup.accdb"


            conInfo.UserID = "admin"
            conInfo.Password = "DB_PASSWORD_PLACEHOLDER"

            ' Every table in the report gets the same connection, so all of them read
            ' DBbakup.accdb from the executable's folder.
            For Each table1 As CrystalDecisions.CrystalReports.Engine.Table In rpt.Database.Tables
                Dim tableInfo As CrystalDecisions.Shared.TableLogOnInfo = table1.LogOnInfo
                tableInfo.ConnectionInfo = conInfo
                table1.ApplyLogOnInfo(tableInfo)
            Next


            Try
                If IsNumeric(weightId) Then
                    ' The ID is already known to be numeric, so it goes in unquoted; an ID of 42
                    ' yields {Weight_Table.Weight_id} = 42.
                    rpt.RecordSelectionFormula = "{Weight_Table.Weight_id} = " & weightId
                Else
                    rpt.RecordSelectionFormula = "{Weight_Table.Weight_id} = '" & weightId & "'"
                End If
            Catch ex As Exception
                MessageBox.Show("ফিল্টার সেট করতে সমস্যা হয়েছে: " & ex.Message, "ত্রুটি", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Without its filter the report would show every weighing, so it is not shown.
                rpt.Dispose()
                Return
            End Try

            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Failures while loading the template, applying logon info or displaying the report
            ' end here in one dialog.
            MessageBox.Show("রিপোর্ট লোড করতে সমস্যা হয়েছে: " & ex.Message, "ত্রুটি", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub Form1_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' The report document is released with the window that shows it.
        TryCast(CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)?.Dispose()
        FristWeight.Show()
    End Sub
End Class
