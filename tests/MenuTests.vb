''' <summary>
''' Exercises how the menu form loads and the rules it applies to each operator. Item labels come
''' from stored field names and the language from settingBE_Table. The admin gets the settings menu
''' and a second, ordinary operator does not, and that operator's clicks on guarded items only
''' produce a refusal message. Logging in and switching operator both write the current operator to
''' the cr column of Powre_User_Table.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub LoadShowsTheFieldLabelsTheLanguageAndThePrivilege()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Dim menu As Weight_Manege.MenuForm = Ui.Forms.MenuForm
                Assert.Equal("Add Truck No", menu.AddVhiceleInfoToolStripMenuItem.Text)
                Assert.Equal("Add Material", menu.AddMaterialToolStripMenuItem.Text)
                Assert.Equal("Add Receiver", menu.AddReceiverToolStripMenuItem.Text)
                Assert.Equal("InQuiry", menu.InQuiryToolStripMenuItem.Text)
                Assert.Equal("English", menu.ToolStripComboBox1.Text)
                Assert.True(menu.SettingToolStripMenuItem.Enabled)
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub StoredBanglaAndAnOrdinaryOperatorChangeTheMenu()
        Ui.Run(
            Sub()
                ' Storing Bangla before login makes the menu load its item texts in Bangla, and
                ' the inserted row gives an operator without the admin's privilege.
                Ui.Exec("UPDATE settingBE_Table SET bangla = 'বাংলা'; INSERT INTO Operator_Table VALUES (2, 'karim', '1234')")
                Ui.LogIn("karim", "1234")
                Dim menu As Weight_Manege.MenuForm = Ui.Forms.MenuForm
                Assert.Equal("ওজন নিন", menu.WeightToolStripMenuItem.Text)
                Assert.Equal("karim", menu.Label1.Text)
                Assert.False(menu.SettingToolStripMenuItem.Enabled)

                ' For the ordinary operator, the serial reset item only shows the refusal message:
                ' the menu stays enabled and no reset form opens.
                menu.SerialResetToolStripMenuItem.PerformClick()
                Assert.Equal({"ওপশনটি আপনার লিমিটের বাইরে।"}, Ui.Messages)
                Assert.True(menu.Enabled)
                Assert.False(Application.OpenForms.OfType(Of Weight_Manege.ResetSLForm)().Any())
            End Sub)
    End Sub

    <Fact>
    Public Sub LogoutThenAnotherOperatorBringsTheMenuUpToDate()
        Ui.Run(
            Sub()
                Ui.Exec("INSERT INTO Operator_Table VALUES (2, 'karim', '1234')")
                Ui.LogIn("admin", "admin")
                Dim menu As Weight_Manege.MenuForm = Ui.Forms.MenuForm
                ' Logout disables the menu rather than closing it, so the next login re-enables
                ' the same instance and refreshes its label and privileges.
                menu.LogoutToolStripMenuItem.PerformClick()
                Assert.False(menu.Enabled)
                Assert.True(Ui.Forms.LoginForm.Visible)

                Ui.LogIn("karim", "1234")
                Assert.True(menu.Enabled)
                Assert.Equal("karim", menu.Label1.Text)
                Assert.False(menu.SettingToolStripMenuItem.Enabled)
                ' Logging in also records the operator as current in Powre_User_Table.
                Assert.Equal("karim", Ui.Scalar("SELECT cr FROM Powre_User_Table"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PickedLanguageIsSavedAndABlankOneIsNot()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Dim menu As Weight_Manege.MenuForm = Ui.Forms.MenuForm
                ' Selecting a language saves it at once; the menu has no save button.
                menu.ToolStripComboBox1.SelectedItem = "বাংলা"
                Assert.Equal("বাংলা", Ui.Scalar("SELECT bangla FROM settingBE_Table"))

                ' Blanking the text of the inner ComboBox triggers the empty-value message, and
                ' the stored language stays as it was.
                menu.ToolStripComboBox1.ComboBox.Text = ""
                Assert.Equal({"অনুগ্রহ করে একটি মান নির্বাচন করুন!"}, Ui.Messages)
                Assert.Equal("বাংলা", Ui.Scalar("SELECT bangla FROM settingBE_Table"))
            End Sub)
    End Sub

    <Fact>
    Public Sub OperatorPowerSetsTheCurrentOperatorForThePrivilegedOneOnly()
        Ui.Run(
            Sub()
                Ui.Exec("INSERT INTO Operator_Table VALUES (2, 'karim', '1234')")
                Ui.LogIn("admin", "admin")
                Dim menu As Weight_Manege.MenuForm = Ui.Forms.MenuForm
                ' For the admin, the first click shows ToolStripComboBox2. Picking an operator
                ' there makes that operator current, and the menu drops the admin's privileges.
                menu.OparetorPowerToolStripMenuItem.PerformClick()
                Assert.True(menu.ToolStripComboBox2.Available)
                menu.ToolStripComboBox2.SelectedItem = "karim"
                Assert.Equal("karim", Ui.Scalar("SELECT cr FROM Powre_User_Table"))
                Assert.Equal("karim", menu.Label1.Text)
                Assert.False(menu.SettingToolStripMenuItem.Enabled)

                ' This second click runs as the switched, ordinary operator, so the combo is
                ' hidden again and only the refusal message appears.
                menu.OparetorPowerToolStripMenuItem.PerformClick()
                Assert.False(menu.ToolStripComboBox2.Available)
                Assert.Equal({"ওপশনটি আপনার লিমিটের বাইরে।"}, Ui.Messages)
            End Sub)
    End Sub
End Class
