Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading.Tasks

Public Class InquiryTests
    ''' <summary>Opens the Inquiry with two of today's weighings of DHA-11 and one of DHA-22, searched.</summary>
    Private Shared Function Searched(truck As String) As Weight_Manege.SearchForm
        ' Dashes in a custom format string are literals, so this text is yyyy-MM-dd under any
        ' culture, the hu-HU test's included.
        Dim today As String = Date.Now.ToString("yyyy-MM-dd") & " 10:30:00"
        ' The two DHA-11 net weights, 1000 and 2500.5, sum to the 3500.5 the print test expects;
        ' the DHA-22 row must stay out of a DHA-11 search.
        Ui.Exec("INSERT INTO Weight_Table (Weight_id, Vhicale, Net_Weight, Net_weightS) VALUES (1, 'DHA-11', 1000, '" & today & "'), (2, 'DHA-11', 2500.5, '" & today & "'), (3, 'DHA-22', 700, '" & today & "')")
        Ui.LogIn("admin", "admin")
        Ui.Forms.MenuForm.InQuiryToolStripMenuItem.PerformClick()
        Dim form As Weight_Manege.SearchForm = Ui.Forms.SearchForm
        form.DateTimePicker1.Value = Date.Now.AddDays(-1)
        form.CheckBox1.Checked = True
        form.ComboBox1.Text = truck
        form.Searchbtn.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub SearchWithNoMatchSaysSoAndEmptiesTheGrid()
        Ui.Run(
            Sub()
                ' No row has truck DHA-99: exactly one message, and a grid with no data source at
                ' all rather than an empty table.
                Dim form As Weight_Manege.SearchForm = Searched("DHA-99")
                Assert.Equal({"ডেটা পাওয়া যায়নি।"}, Ui.Messages)
                Assert.Null(form.DataGridView1.DataSource)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchFindsTheDaysWeighingsWhateverTheDateSeparator()
        Ui.Run(
            Sub()
                ' hu-HU writes dates with dots, as year. month. day., so this checks that finding
                ' the day's rows does not depend on the current culture's date separator.
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("hu-HU")
                Assert.Equal(2, CType(Searched("DHA-11").DataGridView1.DataSource, DataTable).Rows.Count)
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintTotalsTheChosenColumnsAndNeedsOne()
        Ui.Run(
            Sub()
                Searched("DHA-11").Button2.PerformClick()
                Dim report As Weight_Manege.ReportDATE = Application.OpenForms.OfType(Of Weight_Manege.ReportDATE)().Single()
                report.btnGenerateReport.PerformClick()
                Assert.Equal({"Please select at least one column to generate the report."}, Ui.Messages)

                ' Each click on an item toggles it, a second click on the same item too.
                Dim box As CheckedListBox = report.CheckedListBox1
                Dim click = Sub(column As String)
                                ' OnMouseDown and OnMouseUp are protected in Control, so
                                ' reflection calls them at a point 20 px right and 5 px down
                                ' inside the item's rectangle, as a real left click would arrive.
                                Dim item As Drawing.Rectangle = box.GetItemRectangle(box.Items.IndexOf(column))
                                For Each name As String In {"OnMouseDown", "OnMouseUp"}
                                    GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 1, item.X + 20, item.Y + 5, 0)})
                                Next
                            End Sub
                ' CheckedItems follows item order in the box, not click order, so the equality
                ' below also needs Vhicale listed before Net_Weight.
                Dim chosen As New List(Of String) From {"Vhicale", "Net_Weight"}
                click("Vhicale") : click("Vhicale")
                Assert.Empty(box.CheckedItems)
                click("Vhicale") : click("Net_Weight")
                Assert.Equal(chosen, box.CheckedItems.Cast(Of String)())

                ' The page loads asynchronously: the print dialog (which Mono lacks) opens once it has.
                report.btnGenerateReport.PerformClick()
                ' Still only the earlier message: nothing more happens until the page reports it
                ' has loaded.
                Assert.Single(Ui.Messages)
                ' OnDocumentCompleted is protected, so it is raised by reflection to drive the
                ' step that follows loading.
                GetType(WebBrowser).GetMethod("OnDocumentCompleted", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(report.WebBrowser1, {New WebBrowserDocumentCompletedEventArgs(New Uri("about:blank"))})
                Assert.StartsWith("Error while generating and printing the report: ", Ui.Messages.Last())
                ' Mono's WebBrowser keeps no document, so the page the Print button builds is read here.
                Dim html As String = GetType(Weight_Manege.ReportDATE).GetMethod("ConvertSelectedColumnsToHtmlTable", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(report, {report.GridData, chosen})
                Assert.Contains("<th>Truck No</th><th>Net Weight</th>", html)
                ' The total is 1000 + 2500.5 = 3500.5, formatted here with N2 in the test's
                ' culture, for example 3,500.50 under en-US.
                Assert.Contains("Total Net Weight</td><td style='padding: 10px; text-align: right; border: 1px solid #ddd;'>" & 3500.5D.ToString("N2") & "<", html)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportOpensTheReportOfTheCheckedBox()
        Ui.Run(
            Sub()
                Dim form As Weight_Manege.SearchForm = Searched("DHA-11")
                form.CheckBox3.Checked = True
                form.Button3.PerformClick()
                ' The stub viewer's text starts with the report file's name, so this shows which
                ' report file CheckBox3 led to.
                Assert.StartsWith("Report: CrystalReport1.rpt", Ui.Forms.SenderReport.CrystalReportViewer1.Text)

                ' Closing the window releases its report document.
                Dim released As Boolean = False
                ' The handler goes on before Close because Disposed must be seen while the window
                ' closes; ReportSource casts to Component since ReportDocument inherits it.
                AddHandler CType(Ui.Forms.SenderReport.CrystalReportViewer1.ReportSource, ComponentModel.Component).Disposed, Sub() released = True
                Ui.Forms.SenderReport.Close()
                Assert.True(released)
            End Sub)
    End Sub

    ''' <summary>A mail server on a free port that answers every command and keeps what it was sent.</summary>
    Private Shared Function Listen(listener As TcpListener) As Task(Of String)
        Return Task.Run(
            Function()
                Using client As TcpClient = listener.AcceptTcpClient(), reader As New StreamReader(client.GetStream()), writer As New StreamWriter(client.GetStream())
                    Dim received As New Text.StringBuilder()
                    Dim reply As String = "220 ready", inData As Boolean = False
                    Do
                        If reply IsNot Nothing Then writer.Write(reply & vbCrLf) : writer.Flush()
                        Dim line As String = reader.ReadLine()
                        ' A closed stream or QUIT ends the exchange and returns every line
                        ' received, QUIT itself excepted.
                        If line Is Nothing OrElse line = "QUIT" Then Return received.ToString()
                        received.AppendLine(line)
                        ' Trace: DATA gets 354 and sets inData only after the reply; body lines
                        ' get no reply; the line "." clears inData before the reply is chosen, so
                        ' it gets 250, as does any other command.
                        inData = inData AndAlso line <> "."
                        reply = If(inData, Nothing, If(line = "DATA", "354 go on", "250 ok"))
                        inData = inData OrElse line = "DATA"
                    Loop
                End Using
            End Function)
    End Function

    <Fact>
    Public Sub SendEmailMailsTheGridToTheGivenAddressAndNeedsOne()
        Ui.Run(
            Sub()
                ' Port 0 lets the system pick a free port, read back from LocalEndpoint below.
                Dim listener As New TcpListener(IPAddress.Loopback, 0)
                listener.Start()
                ' The mail settings point at the listener; the Email value is the address the
                ' prompt should offer.
                Ui.Exec("UPDATE Email_Setting_Table SET Email = 'office@example.com', Smtp_Port = " & CType(listener.LocalEndpoint, IPEndPoint).Port)
                Dim form As Weight_Manege.SearchForm = Searched("DHA-11")

                ' Mono's InputBox is a plain modal form with one text box: note its offer, then answer.
                Dim offered As String = Nothing, answer As String = ""
                ' InputBox is modal, so PerformClick does not return until it closes; this timer
                ' ticks inside that modal loop and answers it.
                Dim answerer As New Windows.Forms.Timer() With {.Interval = 50}
                AddHandler answerer.Tick,
                    Sub()
                        ' Only forms of exactly type Form are taken, which leaves the program's
                        ' own form classes out; ToList copies first because setting DialogResult
                        ' closes the box and changes OpenForms.
                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType() Is GetType(Form)).ToList()
                            offered = box.Controls.OfType(Of TextBox)().Single().Text
                            box.Controls.OfType(Of TextBox)().Single().Text = answer
                            box.DialogResult = DialogResult.OK
                        Next
                    End Sub
                answerer.Start()
                form.Button4.PerformClick()
                Assert.Equal({"অনুগ্রহ করে একটি ইমেইল ঠিকানা দিন।"}, Ui.Messages)

                Dim mail As Task(Of String) = Listen(listener)
                ' The timer reads answer at its next tick, so it must be set before the click
                ' opens the prompt.
                answer = "boss@example.com"
                form.Button4.PerformClick()
                answerer.Stop()
                listener.Stop()
                Assert.Equal("office@example.com", offered)
                Assert.Equal("ইমেইল সফলভাবে পাঠানো হয়েছে।", Ui.Messages.Last())
                ' The mail goes to the typed address, not the offered office one.
                Assert.Contains("RCPT TO:<boss@example.com>", mail.Result)
                ' With CRs removed, the body is a tab-separated header line, then rows 1 and 2 of
                ' DHA-11, then the lone "." that ends SMTP data, with no DHA-22 row between.
                Assert.Matches("\nWeight ID\tTruck No\t.*\n1\tDHA-11\t.*\n2\tDHA-11\t.*\n\.", mail.Result.Replace(vbCr, ""))
            End Sub)
    End Sub
End Class
