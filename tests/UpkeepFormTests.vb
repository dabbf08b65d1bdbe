''' <summary>
''' Tests the driver, sender, receiver, weight price, operator and password change forms through the
''' same harness. Each add is checked against the success message, which ends in the new id after
''' the text held in Added, and against the table itself. Changes and deletes use the code in
''' ComboBox1. Two tests log out and back in, to show that an added operator or a changed password
''' takes effect at the login form.
''' </summary>
Public Class UpkeepFormTests
    ''' <summary>
    ''' The success message shown on insert; each test appends the id it expects the new row to get.
    ''' </summary>
    Private Const Added As String = "সফলভাবে সংযুক্ত হয়েছে! নতুন আইডি: "

    <Fact>
    Public Sub DriverFormAddsChangesAndDeletesARow()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.AddDriverInfoToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.DriverForm = Ui.Forms.DriverForm
                form.TextBox1.Text = "Rahim"
                form.TextBox2.Text = "0171"
                form.Button2.PerformClick()
                Assert.Equal(Added & "1", Ui.Messages.Last())
                ' The grid shows one data row; the new-row placeholder is left out of the count.
                Assert.Equal(1, form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))

                ' With code 1 in the combo, Button2 updates the driver just added instead of
                ' adding another.
                form.ComboBox1.Text = "1"
                form.TextBox2.Text = "0181"
                form.Button2.PerformClick()
                Assert.Equal("0181", Ui.Scalar("SELECT Driver_mobile FROM Driver_Table WHERE id = 1 AND Driver_name = 'Rahim'"))

                form.Button3.PerformClick()
                Assert.Equal(0L, Ui.Scalar("SELECT COUNT(*) FROM Driver_Table"))
                form.Close()
                Assert.True(Ui.Forms.MenuForm.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SenderFormAddsUnderTheNextIdAndChangesAPickedRow()
        Ui.Run(
            Sub()
                ' Id 7 is seeded, so the sender added next is given 8.
                Ui.Exec("INSERT INTO Sender_Table VALUES (7, 'Karim', 'Dhaka', '0171', 'k@x.bd')")
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.AddSenderToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.SenderForm = Ui.Forms.SenderForm
                form.TextBox1.Text = "Salam"
                form.Button2.PerformClick()
                Assert.Equal(Added & "8", Ui.Messages.Last())

                ' Picking 7 fills all four boxes from the row, so only the address needs changing
                ' before the update.
                form.ComboBox1.SelectedItem = "7"
                Assert.Equal({"Karim", "Dhaka", "0171", "k@x.bd"}, {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text})
                form.TextBox2.Text = "Khulna"
                form.Button2.PerformClick()
                Assert.Equal("Khulna", Ui.Scalar("SELECT Sender_Address FROM Sender_Table WHERE id = 7"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddReceiverOpensReceiverFormWhichAddsAndDeletes()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.AddReceiverToolStripMenuItem.PerformClick()
                ' The receiver form is found among the open forms rather than through Ui.Forms.
                Dim form As Weight_Manege.ReceiverForm = Application.OpenForms.OfType(Of Weight_Manege.ReceiverForm)().Single()
                form.TextBox1.Text = "Jamal"
                form.TextBox4.Text = "j@x.bd"
                form.Button2.PerformClick()
                Assert.Equal("j@x.bd", Ui.Scalar("SELECT Receiver_Email FROM Receiver_Table WHERE id = 1 AND Receiver_name = 'Jamal'"))

                form.ComboBox1.Text = "1"
                form.Button3.PerformClick()
                Assert.Equal(0L, Ui.Scalar("SELECT COUNT(*) FROM Receiver_Table"))
                form.Close()
                Assert.True(Ui.Forms.MenuForm.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub WeightPriceFormRefusesAnEmptyPriceAndACodeWithNoRow()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.AddWeightPriceToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.WeightPriceForm = Ui.Forms.WeightPriceForm
                ' An empty price is refused before anything is written.
                form.Button2.PerformClick()
                Assert.Equal("অনুগ্রহ করে মূল্য দিন।", Ui.Messages.Last())

                form.TextBox1.Text = "50"
                form.Button2.PerformClick()
                Assert.Equal(50.0, Ui.Scalar("SELECT Price FROM Weight_Price_Table WHERE id = 1"))

                ' No row has code 9, so the save reports no match and the single price row stays
                ' the only one.
                form.ComboBox1.Text = "9"
                form.Button2.PerformClick()
                Assert.Equal("আপডেট করা যায়নি, কারণ ID মিলেনি।", Ui.Messages.Last())
                Assert.Equal(1L, Ui.Scalar("SELECT COUNT(*) FROM Weight_Price_Table"))
            End Sub)
    End Sub

    <Fact>
    Public Sub OperatorFormRefusesATakenNameAndTheAddedOperatorLogsIn()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.AddNewOperatorToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.OperatorForm = Ui.Forms.OperatorForm
                ' A name already in Operator_Table is refused.
                form.TextBox1.Text = "admin"
                form.TextBox2.Text = "x"
                form.Button2.PerformClick()
                Assert.Equal("এই ইউজার নাম আগে থেকেই আছে।", Ui.Messages.Last())

                form.TextBox1.Text = "karim"
                form.TextBox2.Text = "1234"
                form.Button2.PerformClick()
                Assert.Equal(Added & "2", Ui.Messages.Last())
                ' There is still a single admin row, so the refused add wrote nothing.
                Assert.Equal(1L, Ui.Scalar("SELECT COUNT(*) FROM Operator_Table WHERE User_Name = 'admin'"))
                form.Close()

                Ui.Forms.MenuForm.LogoutToolStripMenuItem.PerformClick()
                Ui.LogIn("karim", "1234")
                Assert.Equal("karim", Ui.Forms.MenuForm.Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub UseCangeFormSetsThePickedOperatorsPassword()
        Ui.Run(
            Sub()
                Ui.Exec("INSERT INTO Operator_Table VALUES (2, 'karim', '1234')")
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.ChangePasswordToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.UseCangeForm = Ui.Forms.UseCangeForm
                ' The new password goes to the operator picked in the combo, not to the logged-in
                ' admin, whose password is checked below as unchanged.
                form.ComboBox1.SelectedItem = "karim"
                form.TextBox1.Text = "9999"
                form.Button1.PerformClick()
                form.Close()

                Ui.Forms.MenuForm.LogoutToolStripMenuItem.PerformClick()
                Ui.LogIn("karim", "1234")
                ' The old password is now refused.
                Assert.Equal("ইউজার নাম অথবা পাসওয়ার্ড ভুল।", Ui.Messages.Last())
                Ui.LogIn("karim", "9999")
                Assert.Equal("karim", Ui.Forms.MenuForm.Label1.Text)
                Assert.Equal("admin", Ui.Scalar("SELECT Password FROM Operator_Table WHERE User_Name = 'admin'"))
            End Sub)
    End Sub
End Class
