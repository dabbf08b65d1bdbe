''' <summary>
''' Opens each settings form from the menu and writes values into its text boxes in control order.
''' It then saves with the form's single button and reopens the form to check that the values load
''' back from row ID 1 of their table. The helper also checks which forms disable the menu while
''' open, and that closing one re-enables it. A second test edits a field label in the interface
''' design grid and checks that the search form shows the new label.
''' </summary>
Public Class SettingsFormTests
    ''' <summary>
    ''' form is passed as a function because the VB default instance is replaced once a form is
    ''' closed and disposed, so each call must fetch the current one.
    ''' </summary>
    Private Shared Sub SaveAndLoadAgain(item As ToolStripMenuItem, form As Func(Of Form), ParamArray values As String())
        item.PerformClick()
        ' The menu is expected to be disabled for every item except the server configuration one,
        ' which leaves it enabled.
        Assert.Equal(item IsNot Ui.Forms.MenuForm.ServerConfigurationToolStripMenuItem, Not Ui.Forms.MenuForm.Enabled)
        ' The values go into the boxes in the order Controls lists them, so callers must pass them
        ' in that order.
        Dim boxes As List(Of TextBox) = form().Controls.OfType(Of TextBox)().ToList()
        For i As Integer = 0 To values.Length - 1
            boxes(i).Text = values(i)
        Next
        ' Single() throws if a settings form ever has more than one button.
        form().Controls.OfType(Of Button)().Single().PerformClick()
        Assert.Equal("ডেটা সফলভাবে  সেভ হয়েছে।", Ui.Messages.Last())
        form().Close()
        Assert.True(Ui.Forms.MenuForm.Enabled)

        item.PerformClick()
        ' The reopened form is a new default instance, so matching values prove they were loaded
        ' from the table rather than kept in memory.
        Assert.Equal(values, form().Controls.OfType(Of TextBox)().Select(Function(b) b.Text))
        form().Close()
    End Sub

    <Fact>
    Public Sub EachSettingsFormSavesRowOneAndLoadsItAgain()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Dim menu As Weight_Manege.MenuForm = Ui.Forms.MenuForm
                SaveAndLoadAgain(menu.CompanyNameToolStripMenuItem, Function() Ui.Forms.CompanyNameForm, "Karim Scale", "Chattogram", "01700000000")
                SaveAndLoadAgain(menu.LoginToolStripMenuItem, Function() Ui.Forms.SMSLoginForm, "karim", "secret")
                SaveAndLoadAgain(menu.RagistationToolStripMenuItem, Function() Ui.Forms.SMSRegi, "Karim", "01800000000", "karim@example.com")
                SaveAndLoadAgain(menu.RecargeToolStripMenuItem, Function() Ui.Forms.SMSRechargeForm, "500", "TRX42")
                SaveAndLoadAgain(menu.DefoltToolStripMenuItem, Function() Ui.Forms.FixSMS, "01900000000")
                SaveAndLoadAgain(menu.ServerConfigurationToolStripMenuItem, Function() Ui.Forms.ServerForm, "http://sms.example.com")
                SaveAndLoadAgain(menu.LoginToolStripMenuItem1, Function() Ui.Forms.EmailForm, "office@example.com", "pw", "mail.example.com", "2525")

                ' Reading the rows directly confirms that the four SMS forms all write to row 1 of
                ' SMS_Setting_Table without overwriting each other's columns.
                Assert.Equal("Chattogram", Ui.Scalar("SELECT Company_Address FROM Company_Name_Table WHERE ID = 1"))
                Assert.Equal(1L, Ui.Scalar("SELECT COUNT(*) FROM SMS_Setting_Table WHERE ID = 1 AND User_Name = 'karim' AND Reg_Email = 'karim@example.com' AND Recharge_TrxID = 'TRX42' AND Default_Number = '01900000000' AND Server_Url = 'http://sms.example.com'"))
                Assert.Equal(2525L, Ui.Scalar("SELECT Smtp_Port FROM Email_Setting_Table WHERE ID = 1"))

                menu.AbutUSToolStripMenuItem.PerformClick()
                Assert.Equal("WeightManege" & vbCrLf & "Version 1.0.0.0", Ui.Forms.AbutusForm.Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReportFontSizeOpensTheLabelsAndSearchFormShowsASavedOne()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Dim menu As Weight_Manege.MenuForm = Ui.Forms.MenuForm
                menu.NdWeightToolStripMenuItem1.PerformClick()
                Dim form As Weight_Manege.InterfaceDesignForm = Ui.Forms.InterfaceDesignForm
                ' The grid lists 38 fields, one per row, with the column name in the first cell
                ' and its label in the second.
                Assert.Equal(38, form.DataGridView1.Rows.Count)
                Assert.Equal("Vhicale", form.DataGridView1.Rows(1).Cells(0).Value)
                form.DataGridView1.Rows(1).Cells(1).Value = "Lorry"
                form.Button1.PerformClick()
                form.Close()
                ' Only the edited label changes; other columns such as Material_name keep their
                ' defaults.
                Assert.Equal("Lorry", Ui.Scalar("SELECT Vhicale FROM Weight_Field_Name WHERE ID = 1"))
                Assert.Equal("Material", Ui.Scalar("SELECT Material_name FROM Weight_Field_Name WHERE ID = 1"))

                menu.InQuiryToolStripMenuItem.PerformClick()
                Assert.Equal("Lorry", Ui.Forms.SearchForm.CheckBox1.Text)
            End Sub)
    End Sub
End Class
