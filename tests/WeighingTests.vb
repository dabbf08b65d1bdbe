''' <summary>
''' Tests the weighing screen end to end. The first weight starts a Pending row under the next
''' serial, copying in the truck's and material's prices. The second weight completes a picked
''' Pending row with net weight, dust, real net, Bangla mon and total price. Scale lines are fed in
''' through ReadScale and message text is read from the harness. Other tests cover the bill choice
''' and printing, the HTML slip and saving the port.
''' </summary>
Public Class WeighingTests
    ' Opens the weighing screen from the menu as admin; no scale port is set, so it says so.
    Private Function OpenWeighing() As Weight_Manege.FristWeight
        Ui.LogIn("admin", "admin")
        Ui.Forms.MenuForm.WeightToolStripMenuItem.PerformClick()
        Assert.StartsWith("স্কেলের পোর্ট খোলা যায়নি", Ui.Messages.Last())
        Return Ui.Forms.FristWeight
    End Function

    <Fact>
    Public Sub FirstWeightStartsAPendingRowUnderTheNextSerial()
        Ui.Run(
            Sub()
                ' Last serial 41 means the new row is 42. The material is priced 500 per Mon and
                ' the truck 300 with 10 wheels, and all of these are copied into the row.
                Ui.Exec("UPDATE Weight_Serial_TBL SET Last_Serial = 41; INSERT INTO Material_Table VALUES (1, 'Sand', 500, 'Mon'); INSERT INTO Truck_Type_Table VALUES (1, 'DHA-11', '10', 300)")
                Dim form As Weight_Manege.FristWeight = OpenWeighing()
                ' One whole scale line makes 12340 the load weight.
                form.ReadScale("12340 kg" & vbCrLf)
                form.ComboBox2.SelectedItem = "DHA-11"
                form.ComboBox7.SelectedItem = "Sand"
                form.Button1.PerformClick()

                Assert.Equal("সফলভাবে সংযুক্ত হয়েছে! নতুন আইডি: 42", Ui.Messages.Last())
                Assert.Equal(42L, Ui.Scalar("SELECT Last_Serial FROM Weight_Serial_TBL"))
                ' Load_Operator is the logged-in operator, and the row is left Pending for its
                ' second weight.
                Assert.Equal("DHA-11|10|300.0|500.0|Mon|12340.0|admin|Pending",
                             Ui.Scalar("SELECT Vhicale || '|' || Wheel || '|' || Weight_Price || '|' || Material_Price || '|' || Material_Price_Type || '|' || Load_Weight || '|' || Load_Operator || '|' || Weight_Status FROM Weight_Table WHERE Weight_id = 42"))
                ' The pending list now holds just the new serial.
                Assert.Equal({"42"}, form.ComboBox1.Items.Cast(Of String)())

                ' New clears the form; picking the weighing again loads it for its second weight.
                form.Button4.PerformClick()
                Assert.Equal("", form.ComboBox2.Text)
                form.ComboBox1.SelectedItem = "42"
                Assert.Equal("42", form.ComboBox1.Text)
                Assert.Equal("DHA-11", form.ComboBox2.Text)
                form.Close()
                Assert.True(Ui.Forms.MenuForm.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SecondWeightCompletesThePickedRowWithItsFigures()
        Ui.Run(
            Sub()
                Ui.Exec("INSERT INTO Weight_Table (Weight_id, Vhicale, Material_Price, Material_Price_Type, Load_Weight, Weight_Status) VALUES (7, 'DHA-11', 500, 'Mon', 12340, 'Pending')")
                Dim form As Weight_Manege.FristWeight = OpenWeighing()
                ' Picking the pending id loads its truck, and the next scale reading becomes the
                ' unload weight.
                form.ComboBox1.SelectedItem = "7"
                Assert.Equal("DHA-11", form.ComboBox2.Text)
                form.ReadScale("4560 kg" & vbCrLf)
                form.ComboBox17.Text = "20"
                form.Button1.PerformClick()

                Assert.Equal("ডেটা সফলভাবে  সেভ হয়েছে।", Ui.Messages.Last())
                ' Worked: net = 12340 − 4560 = 7780, and dust 20 leaves a real net of 7760. At 40
                ' kg a Mon that is 194 mon, and at 500 each the total is 97000.
                Assert.Equal("4560.0|7780.0|20.0|7760.0|194.0|97000.0|admin|Complete",
                             Ui.Scalar("SELECT Unload_Weight || '|' || Net_Weight || '|' || Dust || '|' || Real_net || '|' || Bangla_mon || '|' || Total_Price || '|' || Unload_Operator || '|' || Weight_Status FROM Weight_Table WHERE Weight_id = 7"))
                ' The completion stamps Net_weightS with today's date, the column the inquiry
                ' search filters on.
                Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), Ui.Scalar("SELECT substr(Net_weightS, 1, 10) FROM Weight_Table"))
                ' monlabel shows the 194 whole mon, and kglabel shows a remainder of 0, because
                ' 7760 is exactly 194 × 40.
                Assert.Equal("194", form.monlabel.Text)
                Assert.Equal("0", form.kglabel.Text)
                ' The completed row leaves the pending list, which is now empty.
                Assert.Empty(form.ComboBox1.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub ATypedIdIsWeighedOnlyWhenPendingAndLoadedFirst()
        Ui.Run(
            Sub()
                Ui.Exec("INSERT INTO Weight_Table (Weight_id, Vhicale, Load_Weight, Load_Operator, Weight_Status) VALUES (7, 'DHA-11', 12340, 'admin', 'Pending'), (8, 'DHA-12', 9000, 'admin', 'Complete'); UPDATE Weight_Table SET Material_Price = 100, Material_Price_Type = 'kg' WHERE Weight_id = 7")
                Dim form As Weight_Manege.FristWeight = OpenWeighing()
                form.ReadScale("4560 kg" & vbCrLf)
                ' Id 8 is Complete, so weighing it is refused and its row stays as seeded.
                form.ComboBox1.Text = "8"
                form.Button1.PerformClick()
                Assert.Equal("এই ID পেন্ডিং তালিকায় নেই।", Ui.Messages.Last())
                Assert.Equal("DHA-12|9000.0|Complete", Ui.Scalar("SELECT Vhicale || '|' || Load_Weight || '|' || Weight_Status FROM Weight_Table WHERE Weight_id = 8"))

                form.Button4.PerformClick()
                ' Typed into the box's edit as keys are, not picked; the dust typed after it is kept.
                Dim edit As Reflection.FieldInfo = GetType(ComboBox).GetField("textbox_ctrl", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                ' This relies on ComboBox having a private field named textbox_ctrl; without one,
                ' GetValue fails before the text is set.
                CType(edit.GetValue(form.ComboBox1), TextBox).Text = "7"
                form.ComboBox17.Text = "20"
                form.Button1.PerformClick()
                ' Worked: 12340 − 4560 = 7780, minus dust 20 gives 7760, and at 100 per kg the
                ' total is 776000. The truck, load weight and load operator stay those of the
                ' pending row.
                Assert.Equal("DHA-11|12340.0|admin|7780.0|20.0|7760.0|776000.0|Complete",
                             Ui.Scalar("SELECT Vhicale || '|' || Load_Weight || '|' || Load_Operator || '|' || Net_Weight || '|' || Dust || '|' || Real_net || '|' || Total_Price || '|' || Weight_Status FROM Weight_Table WHERE Weight_id = 7"))
            End Sub)
    End Sub

    ' Net is the difference whichever weight is larger; an empty dust is none; the price is per
    ' Mon (40 kg), Ton (1000 kg) or else per kg.
    <Theory>
    <InlineData(4560, 12340, "", "Ton", 7780.0, 778.0)>
    <InlineData(12340, 4560, "80", "kg", 7700.0, 770000.0)>
    <InlineData(12340, 4560, "", "Mon", 7780.0, 19450.0)>
    Public Sub SecondWeightRules(load As Integer, unload As Integer, dust As String, priceType As String, realNet As Double, total As Double)
        ' Worked for the three rows, each priced 100. Load 4560 and unload 12340 still net 7780,
        ' and per Ton that is 7.78 × 100 = 778. Dust 80 leaves 7700, and per kg that is 770000.
        ' Per Mon, 7780 / 40 = 194.5, times 100 is 19450.
        Ui.Run(
            Sub()
                Ui.Exec($"INSERT INTO Weight_Table (Weight_id, Material_Price, Material_Price_Type, Load_Weight, Weight_Status) VALUES (1, 100, '{priceType}', {load}, 'Pending')")
                Dim form As Weight_Manege.FristWeight = OpenWeighing()
                form.ComboBox1.SelectedItem = "1"
                form.ReadScale($"{unload} kg" & vbCrLf)
                form.ComboBox17.Text = dust
                form.Button1.PerformClick()
                Assert.Equal(realNet, Ui.Scalar("SELECT Real_net FROM Weight_Table"))
                Assert.Equal(total, Ui.Scalar("SELECT Total_Price FROM Weight_Table"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLiveWeightIsTheFirstNumberOfTheLastWholeLine()
        Ui.Run(
            Sub()
                Dim form As Weight_Manege.FristWeight = OpenWeighing()
                ' The trailing "ST,GS 99" has no line end yet, so the last whole line is "ST,GS 12
                ' 350 kg". The space splits its number, so the first number is 12.
                form.ReadScale("ST,GS 12340 kg" & vbCrLf & "ST,GS 12 350 kg" & vbCrLf & "ST,GS 99")
                Assert.Equal("12", form.LiveWeightlabel.Text)
                ' The held "ST,GS 99" and this text ending in a lone CR form "ST,GS 9980 kg", so
                ' unfinished text carries over between calls and a CR alone ends a line.
                form.ReadScale("80 kg" & vbCr)
                Assert.Equal("9980", form.LiveWeightlabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintShowsTheChosenBillAndBringsTheScreenBack()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                ' This item opens billD, where the chosen bill design is saved to row 1 of
                ' Bill_Design_Table.
                Ui.Forms.MenuForm.StWeightToolStripMenuItem1.PerformClick()
                Ui.Forms.billD.ComboBox1.SelectedItem = "bill2"
                Ui.Forms.billD.Button1.PerformClick()
                Assert.Equal("bill2", Ui.Scalar("SELECT Bill FROM Bill_Design_Table WHERE ID = 1"))
                Ui.Forms.billD.Close()

                Ui.Forms.MenuForm.WeightToolStripMenuItem.PerformClick()
                Dim form As Weight_Manege.FristWeight = Ui.Forms.FristWeight
                form.ComboBox1.Text = "5"
                ' Button2 hides the weighing screen and opens Form1's viewer on WeightReport1.rpt,
                ' with a selection on the id typed in ComboBox1. Closing the viewer brings the
                ' weighing screen back.
                form.Button2.PerformClick()
                Assert.False(form.Visible)
                Dim viewer As String = Ui.Forms.Form1.CrystalReportViewer1.Text
                Assert.Contains("WeightReport1.rpt", viewer)
                Assert.Contains("{Weight_Table.Weight_id} = 5", viewer)
                Ui.Forms.Form1.Close()
                Assert.True(form.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReportWritesTheFilledSlip()
        Ui.Run(
            Sub()
                ' Row 3 is given a company name, a truck and a net weight, so the slip has values
                ' to fill in.
                Ui.Exec("UPDATE Company_Name_Table SET Company_name = 'Karim Scales' WHERE ID = 1; INSERT INTO Weight_Table (Weight_id, Vhicale, Net_Weight) VALUES (3, 'DHA-11', 7780)")
                Dim form As Weight_Manege.FristWeight = OpenWeighing()
                form.ComboBox1.Text = "3"
                ' Button3 fills the HTML slip for id 3 and writes it to the temp folder as
                ' Weight_Report_3.html, taking the company name from row 1 of Company_Name_Table.
                form.Button3.PerformClick()
                Dim slip As String = File.ReadAllText(Path.Combine(Path.GetTempPath(), "Weight_Report_3.html"))
                Assert.Contains("<h1>Karim Scales</h1>", slip)
                Assert.Contains("<tr><th>Truck No</th><td>DHA-11</td></tr>", slip)
                Assert.Contains("<tr><th>Net Weight</th><td>7780</td></tr>", slip)
                ' No template placeholder is left unfilled in the slip.
                Assert.DoesNotContain("{{", slip)
                Ui.Forms.ReportForm.Close()
                Assert.True(form.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ComFormSavesThePort()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Ui.Forms.MenuForm.SerialPortToolStripMenuItem.PerformClick()
                Ui.Forms.ComForm.ComboBox1.Text = "/dev/ttyUSB0"
                Ui.Forms.ComForm.ComboBox2.Text = "19200"
                Ui.Forms.ComForm.Button1.PerformClick()
                ' The port name and baud rate typed in are saved together to row 1 of
                ' Com_Port_Table.
                Assert.Equal("/dev/ttyUSB0|19200", Ui.Scalar("SELECT Port_Name || '|' || Baud_Rate FROM Com_Port_Table WHERE ID = 1"))
                Ui.Forms.ComForm.Close()
                Assert.True(Ui.Forms.MenuForm.Enabled)
            End Sub)
    End Sub
End Class
