''' <summary>
''' Drives the material and truck list forms through the Ui harness and checks both the captured
''' message text and the rows written to a database rebuilt for each test. Each test logs in, opens
''' a form from the menu, fills its text boxes and clicks its buttons. Button2 adds a row when
''' ComboBox1 holds no code, and updates the row with that code when it does. Button3 deletes the
''' row whose code is in ComboBox1. The counts asserted here only hold while DBbakup.sql seeds no
''' material or truck rows.
''' </summary>
Public Class ListFormTests
    <Fact>
    Public Sub MaterialFormInsertsUnderTheNextCodeUpdatesAndDeletes()
        Ui.Run(
            Sub()
                ' Code 41 is seeded first, so the added row is given the next code after the
                ' highest, 42, rather than 1.
                Ui.Exec("INSERT INTO Material_Table VALUES (41, 'Stone', 90, 'Ton')")
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.AddMaterialToolStripMenuItem.PerformClick()
                ' Opening a list form disables the menu until the form closes, which the end of
                ' the test checks.
                Assert.False(Ui.Forms.MenuForm.Enabled)
                Dim form As Weight_Manege.MaterialForm = Ui.Forms.MaterialForm
                form.TextBox1.Text = "Sand"
                form.TextBox2.Text = "120"
                form.TextBox3.Text = "Mon"
                form.Button2.PerformClick()
                Assert.Equal("সফলভাবে সংযুক্ত হয়েছে! নতুন আইডি: 42", Ui.Messages.Last())
                Assert.Equal(120.0, Ui.Scalar("SELECT Item_price FROM Material_Table WHERE Item_Id = 42 AND Item_Name = 'Sand'"))

                ' Picking a code in the combo loads that row into the text boxes, so only the
                ' price has to be changed before saving.
                form.ComboBox1.SelectedItem = "41"
                Assert.Equal("Stone", form.TextBox1.Text)
                form.TextBox2.Text = "95"
                form.Button2.PerformClick()
                Assert.Equal(95.0, Ui.Scalar("SELECT Item_price FROM Material_Table WHERE Item_Id = 41"))

                ' Setting Text rather than SelectedItem is enough here: the delete takes the code
                ' from the box's text.
                form.ComboBox1.Text = "42"
                form.Button3.PerformClick()
                Assert.Equal("সফলভাবে ডাটা মুছে ফেলা হয়েছে।", Ui.Messages.Last())
                ' Only row 41 is left, because 42 was deleted and the seed adds no rows of its
                ' own.
                Assert.Equal(1L, Ui.Scalar("SELECT COUNT(*) FROM Material_Table"))

                form.Close()
                Assert.True(Ui.Forms.MenuForm.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub MaterialFormRefusesAnEmptyNameAndAnUnknownCode()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.AddMaterialToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.MaterialForm = Ui.Forms.MaterialForm
                form.Button2.PerformClick()
                Assert.Equal("অনুগ্রহ করে ড্রাইভারের নাম দিন।", Ui.Messages.Last())

                ' No row has code 7, so the save is an update that matches nothing; the count
                ' below shows nothing was inserted instead.
                form.ComboBox1.Text = "7"
                form.TextBox1.Text = "Sand"
                form.Button2.PerformClick()
                Assert.Equal("আপডেট করা যায়নি, কারণ ID মিলেনি।", Ui.Messages.Last())
                Assert.Equal(0L, Ui.Scalar("SELECT COUNT(*) FROM Material_Table"))
            End Sub)
    End Sub

    <Fact>
    Public Sub VhicaleFormInsertsTheTruckWithItsPriceUpdatesAndDeletes()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.AddVhiceleInfoToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.VhicaleForm = Ui.Forms.VhicaleForm
                form.TextBox1.Text = "DHA-11"
                form.TextBox2.Text = "10"
                form.TextBox3.Text = "500"
                form.Button2.PerformClick()
                Assert.Equal("সফলভাবে সংযুক্ত হয়েছে! নতুন আইডি: 1", Ui.Messages.Last())
                Assert.Equal(500.0, Ui.Scalar("SELECT Price FROM Truck_Type_Table WHERE id = 1 AND Truck_no = 'DHA-11' AND Wheel = '10'"))

                ' With code 1 in the combo, the same save button now updates the truck's price
                ' instead of adding a second truck.
                form.ComboBox1.Text = "1"
                form.TextBox3.Text = "650"
                form.Button2.PerformClick()
                Assert.Equal(650.0, Ui.Scalar("SELECT Price FROM Truck_Type_Table WHERE id = 1"))

                ' Code 1 is still in the combo, so this deletes the truck that was just updated.
                form.Button3.PerformClick()
                Assert.Equal(0L, Ui.Scalar("SELECT COUNT(*) FROM Truck_Type_Table"))

                ' Button1 clears the form, so the save that follows has an empty name and is
                ' refused without writing a row.
                form.Button1.PerformClick()
                form.Button2.PerformClick()
                Assert.Equal("অনুগ্রহ করে ড্রাইভারের নাম দিন।", Ui.Messages.Last())
                Assert.Equal(0L, Ui.Scalar("SELECT COUNT(*) FROM Truck_Type_Table"))
            End Sub)
    End Sub
End Class
