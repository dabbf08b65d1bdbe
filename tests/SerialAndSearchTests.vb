''' <summary>
''' Covers the serial reset form and the inquiry search form. The reset form shows the stored last
''' serial, and clicking Button1 then Button2 leaves Last_Serial at zero. Button3 deletes every
''' weighing only when the confirmation is answered Yes, and Ui.Answer sets that answer. The search
''' form filters Weight_Table by a date range on Net_weightS plus one checked field, and it titles
''' and hides grid columns by the stored field labels.
''' </summary>
Public Class SerialAndSearchTests
    <Fact>
    Public Sub ResetSLFormSavesTheSerialAndDeletesEveryWeighingOnYesOnly()
        Ui.Run(
            Sub()
                ' Seeds a last serial of 7 and two weighings, so the form has a serial to show and
                ' the delete has rows to count.
                Ui.Exec("UPDATE Weight_Serial_TBL SET Last_Serial = 7; INSERT INTO Weight_Table (Weight_id) VALUES (6); INSERT INTO Weight_Table (Weight_id) VALUES (7)")
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.SerialResetToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.ResetSLForm = Ui.Forms.ResetSLForm
                Assert.Equal("7", form.TextBox1.Text)
                form.Button1.PerformClick()
                form.Button2.PerformClick()
                Assert.Equal(0L, Ui.Scalar("SELECT Last_Serial FROM Weight_Serial_TBL"))

                ' The harness gives this answer to every message box it closes, so answering No
                ' must leave both rows in place.
                Ui.Answer = DialogResult.No
                form.Button3.PerformClick()
                Assert.Equal(2L, Ui.Scalar("SELECT COUNT(*) FROM Weight_Table"))

                Ui.Answer = DialogResult.Yes
                form.Button3.PerformClick()
                ' The message reports how many rows were deleted, 2 here.
                Assert.Equal("2 record(s) deleted successfully.", Ui.Messages.Last())
                Assert.Equal(0L, Ui.Scalar("SELECT COUNT(*) FROM Weight_Table"))
            End Sub)
    End Sub

    <Fact>
    Public Sub InquirySearchesADateRangeWithOneFilter()
        Ui.Run(
            Sub()
                Dim today As String = Date.Now.ToString("yyyy-MM-dd") & " 10:30:00"
                ' Rows 1 and 3 share a truck, but row 3 is 30 days old and falls outside the
                ' range. Row 2 is inside the range but has another truck. Only row 1 should match.
                Ui.Exec("INSERT INTO Weight_Table (Weight_id, Vhicale, Net_weightS) VALUES (1, 'DHA-11', '" & today & "'), (2, 'DHA-22', '" & today & "'), (3, 'DHA-11', '" & Date.Now.AddDays(-30).ToString("yyyy-MM-dd") & " 10:30:00')")
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.InQuiryToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.SearchForm = Ui.Forms.SearchForm
                Assert.Equal("Truck No", form.CheckBox1.Text)
                ' The range runs from a week ago to tomorrow, so both rows stamped today fall
                ' inside it.
                form.DateTimePicker1.Value = Date.Now.AddDays(-7)
                form.DateTimePicker2.Value = Date.Now.AddDays(1)
                form.CheckBox1.Checked = True
                form.ComboBox1.Text = "DHA-11"
                form.Searchbtn.PerformClick()

                Dim found As DataTable = form.DataGridView1.DataSource
                Assert.Equal({1L}, found.Rows.Cast(Of DataRow)().Select(Function(r) r("Weight_id")))
                Assert.Equal("Truck No", form.DataGridView1.Columns("Vhicale").HeaderText)
                Assert.False(form.DataGridView1.Columns("ID").Visible)
                Assert.False(form.DataGridView1.Columns("Net_weightS").Visible)
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub
End Class
