Imports System.Data.OleDb
Imports System.Text.RegularExpressions

''' <summary>
''' The weighing screen. With ComboBox1 empty, Weight takes a truck's first weight under the next
''' serial; with a pending Weight_id picked, it takes the second weight and completes that row.
''' The live weight comes from the scale on the serial port that Com_Port_Table names.
''' </summary>
Public Class FristWeight
    ' What the scale sent after its last line break.
    Private scaleText As String = ""

    Private Sub FristWeight_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadLists()
        OpenScale()
    End Sub

    Private Sub FristWeight_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Timer1.Stop()
        SerialPort1.Close()
        MenuForm.Enabled = True
    End Sub

    Private Sub OpenScale()
        Try
            Dim port As DataRow = ListEditor.Rows("SELECT Port_Name, Baud_Rate FROM Com_Port_Table WHERE ID = 1").Rows(0)
            SerialPort1.PortName = port("Port_Name").ToString()
            SerialPort1.BaudRate = CInt(port("Baud_Rate"))
            SerialPort1.Open()
            ' Mono raises no DataReceived, so the port is polled.
            Timer1.Start()
        Catch ex As Exception
            MessageBox.Show("স্কেলের পোর্ট খোলা যায়নি: " & ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ReadScale(SerialPort1.ReadExisting())
    End Sub

    ''' <summary>
    ''' The live weight is the first number in the last whole line received, so "12340 kg" shows
    ''' 12340. A line not yet ended waits for the rest.
    ''' </summary>
    Friend Sub ReadScale(received As String)
        scaleText &= received
        Dim lineEnd As Integer = scaleText.LastIndexOfAny({ChrW(13), ChrW(10)})
        If lineEnd < 0 Then Return
        Dim lines As String() = scaleText.Substring(0, lineEnd).Split({ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
        scaleText = scaleText.Substring(lineEnd + 1)
        If lines.Length = 0 Then Return
        Dim weight As Match = Regex.Match(lines(lines.Length - 1), "-?\d+(\.\d+)?")
        If weight.Success Then LiveWeightlabel.Text = weight.Value
    End Sub

    Private Sub LoadLists()
        LoadPending()
        ListEditor.LoadIDs(ComboBox2, "SELECT Truck_no FROM Truck_Type_Table")
        ListEditor.LoadIDs(ComboBox4, "SELECT Price FROM Weight_Price_Table")
        ListEditor.LoadIDs(ComboBox5, "SELECT Driver_name FROM Driver_Table")
        ListEditor.LoadIDs(ComboBox7, "SELECT Item_Name FROM Material_Table")
        ListEditor.LoadIDs(ComboBox9, "SELECT Sender_name FROM Sender_Table")
        ListEditor.LoadIDs(ComboBox13, "SELECT Receiver_name FROM Receiver_Table")
        ' Dust, weight type, ship name and quantity type offer the values already used.
        ListEditor.LoadIDs(ComboBox17, "SELECT DISTINCT Dust FROM Weight_Table WHERE Dust <> ''")
        ListEditor.LoadIDs(ComboBox18, "SELECT DISTINCT Weight_Type FROM Weight_Table WHERE Weight_Type <> ''")
        ListEditor.LoadIDs(ComboBox19, "SELECT DISTINCT Ship_Name FROM Weight_Table WHERE Ship_Name <> ''")
        ListEditor.LoadIDs(ComboBox20, "SELECT DISTINCT Quantity_Type FROM Weight_Table WHERE Quantity_Type <> ''")
    End Sub

    ''' <summary>ComboBox1 lists the weighings still waiting for their second weight.</summary>
    Private Sub LoadPending()
        Dim weightId As String = ComboBox1.Text
        ListEditor.LoadIDs(ComboBox1, "SELECT Weight_id FROM Weight_Table WHERE Weight_Status = ? ORDER BY Weight_id", "Pending")
        ComboBox1.Text = weightId
    End Sub

    ''' <summary>Returns whether the command changed a row; a failure is shown.</summary>
    Private Function Exec(query As String, ParamArray values As Object()) As Boolean
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    For Each value As Object In values
                        command.Parameters.AddWithValue("?", value)
                    Next
                    Return command.ExecuteNonQuery() > 0
                End Using
            Catch ex As Exception
                MessageBox.Show("ডেটা সেভ করতে সমস্যা হয়েছে: " & ex.Message)
                Return False
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Puts the first row that matches the picked item into the boxes, column by column, and
    ''' returns it (Nothing when no item is picked or no row matches).
    ''' </summary>
    Private Function FillFrom(query As String, picked As ComboBox, ParamArray boxes As Control()) As DataRow
        If picked.SelectedIndex < 0 Then Return Nothing
        Dim table As DataTable = ListEditor.Rows(query, picked.SelectedItem.ToString())
        If table.Rows.Count = 0 Then Return Nothing
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = table.Rows(0)(i).ToString()
        Next
        Return table.Rows(0)
    End Function

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        FillFrom("SELECT Wheel, Price FROM Truck_Type_Table WHERE Truck_no = ?", ComboBox2, ComboBox3, ComboBox4)
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged
        FillFrom("SELECT Driver_mobile FROM Driver_Table WHERE Driver_name = ?", ComboBox5, ComboBox6)
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox7.SelectedIndexChanged
        Dim material As DataRow = FillFrom("SELECT Item_price, Item_price_Type FROM Material_Table WHERE Item_Name = ?", ComboBox7, ComboBox8)
        If material IsNot Nothing Then MaterialPriceTypeTXT = material("Item_price_Type").ToString()
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox9.SelectedIndexChanged
        FillFrom("SELECT Sender_Address, Sender_Mobile, Sender_Email FROM Sender_Table WHERE Sender_name = ?", ComboBox9, ComboBox10, ComboBox11, ComboBox12)
    End Sub

    Private Sub ComboBox13_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox13.SelectedIndexChanged
        FillFrom("SELECT Receiver_Address, Receiver_Mobile, Receiver_Email FROM Receiver_Table WHERE Receiver_name = ?", ComboBox13, ComboBox14, ComboBox15, ComboBox16)
    End Sub

    ''' <summary>
    ''' Each Weight_Table column the form shows, and its box. The truck, driver, material, sender
    ''' and receiver come before the fields that picking them fills, so a loaded row keeps its own.
    ''' </summary>
    Private Function Boxes() As Dictionary(Of String, Control)
        Return New Dictionary(Of String, Control) From {
            {"Vhicale", ComboBox2}, {"Wheel", ComboBox3}, {"Weight_Price", ComboBox4},
            {"Driver_name", ComboBox5}, {"Driver_mobile", ComboBox6},
            {"Material_name", ComboBox7}, {"Material_Price", ComboBox8},
            {"Sender_name", ComboBox9}, {"Sender_Address", ComboBox10}, {"Sender_Mobile", ComboBox11}, {"Sender_Email", ComboBox12},
            {"Receiver_name", ComboBox13}, {"Receiver_Address", ComboBox14}, {"Receiver_Mobile", ComboBox15}, {"Receiver_Email", ComboBox16},
            {"Dust", ComboBox17}, {"Weight_Type", ComboBox18}, {"Ship_Name", ComboBox19}, {"Quantity_Type", ComboBox20},
            {"Quantity", TextBox1}, {"Real_net", TextBox2}, {"Total_Price", TextBox3}, {"Weight_Status", TextBox4},
            {"Load_Operator", TextBox5}, {"Unload_Operator", TextBox6}, {"Comment", TextBox7},
            {"Load_Weight", LoadWeightlabel}, {"Load_Date", Ldatelabel}, {"Load_Time", Ltimelabel},
            {"Unload_Weight", UnloadWeightlabel}, {"Unload_Date", Udatelabel}, {"Unload_Time", Utimelabel},
            {"Net_Weight", netweightlabel}, {"Net_Time", NetTimeLabel}}
    End Function

    ' Picking a pending Weight_id loads that weighing into the form.
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim weighing As DataRow = FillFrom("SELECT * FROM Weight_Table WHERE Weight_id = ?", ComboBox1)
        If weighing Is Nothing Then Return
        For Each box As KeyValuePair(Of String, Control) In Boxes()
            box.Value.Text = weighing(box.Key).ToString()
        Next
        MaterialPriceTypeTXT = weighing("Material_Price_Type").ToString()
    End Sub

    ' Typing a pending Weight_id loads it as picking it does; the typing goes on after it.
    Private Sub ComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox1.TextChanged
        Dim pending As Integer = ComboBox1.FindStringExact(ComboBox1.Text)
        If pending < 0 OrElse ComboBox1.SelectedIndex = pending Then Return
        ComboBox1.SelectedIndex = pending
        ComboBox1.Select(ComboBox1.Text.Length, 0)
    End Sub

    ''' <summary>
    ''' An empty Weight ID takes the first weight. The second weight is only for an ID in the pending
    ''' list.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim pending As Integer = ComboBox1.FindStringExact(ComboBox1.Text)
        If String.IsNullOrWhiteSpace(ComboBox1.Text) Then
            FirstWeight()
        ElseIf pending < 0 Then
            MessageBox.Show("এই ID পেন্ডিং তালিকায় নেই।")
        Else
            SecondWeight()
        End If
    End Sub

    Private Sub FirstWeight()
        Dim serial As Integer = CInt(ListEditor.Rows("SELECT Last_Serial FROM Weight_Serial_TBL WHERE ID = 1").Rows(0)(0)) + 1
        ComboBox1.Text = serial.ToString()
        LoadWeightlabel.Text = LiveWeightlabel.Text
        Ldatelabel.Text = Date.Now.ToString("dd/MM/yyyy")
        Ltimelabel.Text = Date.Now.ToString("hh:mm:ss tt")
        TextBox5.Text = CRusar
        TextBox4.Text = "Pending"
        NetDateTXT = Nothing
        Net_weightSTXT = Nothing
        SendDATA()
        Dim values As Dictionary(Of String, Object) = RowValues()
        If Exec("INSERT INTO Weight_Table (" & String.Join(", ", values.Keys) & ") VALUES (" & String.Join(", ", values.Keys.Select(Function(k) "?")) & ")", values.Values.ToArray()) Then
            Exec("UPDATE Weight_Serial_TBL SET Last_Serial = ? WHERE ID = 1", serial)
            LoadPending()
            MessageBox.Show("সফলভাবে সংযুক্ত হয়েছে! নতুন আইডি: " & serial)
        End If
    End Sub

    ''' <summary>
    ''' Net is the difference of the two weights, whichever is larger; an empty dust is 0. The price
    ''' is Material_Price for each unit of the material's price type in the real net.
    ''' </summary>
    Private Sub SecondWeight()
        UnloadWeightlabel.Text = LiveWeightlabel.Text
        Udatelabel.Text = Date.Now.ToString("dd/MM/yyyy")
        Utimelabel.Text = Date.Now.ToString("hh:mm:ss tt")
        Dim net As Double = Math.Abs(Val(LoadWeightlabel.Text) - Val(UnloadWeightlabel.Text))
        netweightlabel.Text = net.ToString()
        NetTimeLabel.Text = Utimelabel.Text
        NetDateTXT = Udatelabel.Text
        Net_weightSTXT = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        Dim realNet As Double = net - Val(ComboBox17.Text)
        TextBox2.Text = realNet.ToString()
        Dim mon As Double = Math.Floor(realNet / 40)
        monlabel.Text = mon.ToString()
        kglabel.Text = (realNet - mon * 40).ToString()
        TextBox3.Text = (Val(ComboBox8.Text) * realNet / UnitKg(MaterialPriceTypeTXT)).ToString()
        TextBox6.Text = CRusar
        TextBox4.Text = "Complete"
        SendDATA()
        Dim values As Dictionary(Of String, Object) = RowValues()
        If Exec("UPDATE Weight_Table SET " & String.Join(", ", values.Keys.Select(Function(k) k & " = ?")) & " WHERE Weight_id = ?", values.Values.Concat({values("Weight_id")}).ToArray()) Then
            LoadPending()
            MessageBox.Show("ডেটা সফলভাবে  সেভ হয়েছে।")
        Else
            MessageBox.Show("আপডেট করা যায়নি, কারণ ID মিলেনি।")
        End If
    End Sub

    ''' <summary>Kg in one unit of a price type: Mon is 40 kg, Ton 1000 kg, anything else 1 kg.</summary>
    Private Function UnitKg(priceType As String) As Double
        Select Case UCase(Trim(priceType))
            Case "MON" : Return 40
            Case "TON" : Return 1000
            Case Else : Return 1
        End Select
    End Function

    ''' <summary>
    ''' The row from the verimodiul fields that SendDATA filled, as numbers where the program
    ''' computes with them (an empty one is Null).
    ''' </summary>
    Private Function RowValues() As Dictionary(Of String, Object)
        Dim number As Func(Of String, Object) = Function(text) If(String.IsNullOrWhiteSpace(text), DBNull.Value, CObj(Val(text)))
        Return New Dictionary(Of String, Object) From {
            {"Weight_id", CInt(weightIDTXT)}, {"Vhicale", truckNOTXT}, {"Wheel", WheelTXT}, {"Weight_Price", number(WeightPriceTXT)},
            {"Driver_name", DriverNameTXT}, {"Driver_mobile", DriverMobileTXT},
            {"Material_name", MaterialNameTXT}, {"Material_Price", number(MaterialPriceTXT)}, {"Material_Price_Type", MaterialPriceTypeTXT},
            {"Quantity", QuntityTXT}, {"Quantity_Type", QuntityTypeTXT}, {"Ship_Name", ShipNameTXT}, {"Weight_Type", WeightTypeTXT},
            {"Sender_name", SenderNameTXT}, {"Sender_Address", SenderAddressTXT}, {"Sender_Mobile", SenderMobileTXT}, {"Sender_Email", SenderEmailTXT},
            {"Receiver_name", ReceivrNameTXT}, {"Receiver_Address", ReceiverAddreesTXT}, {"Receiver_Mobile", ReceiverMobileTXT}, {"Receiver_Email", ReceiverEmailTXT},
            {"Load_Operator", LoadOperatorTXT}, {"Unload_Operator", UnloadOperatoeTXT},
            {"Load_Weight", number(LoadWeightTXT)}, {"Unload_Weight", number(UnloadWeightTXT)}, {"Net_Weight", number(NetWeightTXT)},
            {"Dust", number(Dust)}, {"Real_net", number(RealNetTXT)},
            {"Bangla_mon", If(String.IsNullOrWhiteSpace(MonTXT), DBNull.Value, CObj(Val(MonTXT) + Val(KGTXT) / 40))},
            {"Total_Price", number(TotalPriceTXT)}, {"Weight_Status", WeightStutasTXT}, {"Comment", CommentTXT},
            {"Load_Date", loadDateTXT}, {"Load_Time", LoadTimeTXT}, {"Unload_Date", UnloadDateTXT}, {"Unload_Time", UnloadTimeTXT},
            {"Net_Date", NetDateTXT}, {"Net_Time", NetTimeTXT}, {"Net_weightS", Net_weightSTXT}}
    End Function

    ' Print shows the slip of the bill design that billD chose; this screen comes back when it
    ' closes.
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.TextBox1.Text = ComboBox1.Text
        Form1.Label1.Text = ListEditor.Rows("SELECT Bill FROM Bill_Design_Table WHERE ID = 1").Rows(0)("Bill").ToString()
        Me.Hide()
        Form1.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ReportForm.TextBox1.Text = ComboBox1.Text
        Me.Hide()
        ReportForm.Show()
    End Sub

    ' New clears the form for the next truck's first weight. A combo's pick is undone too, so that
    ' picking the same item again loads it.
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        For Each box As Control In Boxes().Values.Concat({ComboBox1})
            If TypeOf box Is ComboBox Then CType(box, ComboBox).SelectedIndex = -1
            box.Text = ""
        Next
        monlabel.Text = ""
        kglabel.Text = ""
        MaterialPriceTypeTXT = Nothing
    End Sub
End Class
