' Main menu window of a weighing application: it reads its captions and settings from an OleDb
' database and opens the other forms. On load it first relabels the six Add items from
' Weight_Field_Name, then restores the saved language into the first combo box and translates the
' menus from it, then fills the operator list and shows the current operator from CRuserMOD.
' Privilege checks compare LoginOPToolStripMenuItem.Text with CRuserMOD.CRusar. Most menu handlers
' disable this form and show another one, and closing this form ends the whole application.
Imports System.Data.OleDb

Public Class MenuForm

    ''' <summary>
    ''' Order matters here: Vasha reads ToolStripComboBox1.Text, so LoadBanglaField must run before
    ''' it. CRu must fill CRusar before Label1 and the Settings check below read it.
    ''' </summary>
    Private Sub MenuForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Weight_Field_Name()
        LoadBanglaField()
        Vasha()
        Combb()
        CRuserMOD.CRu()
        Label1.Text = CRuserMOD.CRusar


        Me.WindowState = FormWindowState.Maximized


        ' The two language choices are added after LoadBanglaField has cleared the items, so they
        ' are not wiped by that clear.
        ToolStripComboBox1.Items.Add("বাংলা")
        ToolStripComboBox1.Items.Add("English")

        ' Settings is enabled only when the operator shown in LoginOPToolStripMenuItem matches
        ' CRusar; ShowCurrentOperator repeats the same test after a login or an operator change.
        If LoginOPToolStripMenuItem.Text = CRuserMOD.CRusar Then
            SettingToolStripMenuItem.Enabled = True
        Else
            SettingToolStripMenuItem.Enabled = False
        End If


    End Sub


    Private Sub NdWeightToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NdWeightToolStripMenuItem1.Click
        ' The menu stays disabled after this. This form never re-enables itself, so the opened
        ' form must set MenuForm.Enabled back to True, or the menu cannot be used again.
        Me.Enabled = False
        InterfaceDesignForm.Show()
    End Sub

    Private Sub InQuiryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InQuiryToolStripMenuItem.Click
        Me.Enabled = False
        SearchForm.Show()
    End Sub

    Private Sub WeightToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeightToolStripMenuItem.Click
        Me.Enabled = False
        FristWeight.Show()

    End Sub

    Private Sub SerialPortToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SerialPortToolStripMenuItem.Click
        Me.Enabled = False
        ComForm.Show()
    End Sub

    Private Sub LogoutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogoutToolStripMenuItem.Click
        Me.Enabled = False
        LoginForm.Show()
    End Sub

    Private Sub AddNewOperatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNewOperatorToolStripMenuItem.Click
        ' A non-privileged operator only gets a message, and the menu stays enabled because
        ' Me.Enabled is not touched in that branch.
        If LoginOPToolStripMenuItem.Text = CRuserMOD.CRusar Then
            Me.Enabled = False
            OperatorForm.Show()
        Else
            MessageBox.Show("ওপশনটি আপনার লিমিটের বাইরে।")

        End If

    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangePasswordToolStripMenuItem.Click

        If LoginOPToolStripMenuItem.Text = CRuserMOD.CRusar Then
            Me.Enabled = False
            UseCangeForm.Show()
        Else
            MessageBox.Show("ওপশনটি আপনার লিমিটের বাইরে: ")
        End If

    End Sub

    Private Sub CompanyNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompanyNameToolStripMenuItem.Click
        Me.Enabled = False
        CompanyNameForm.Show()
    End Sub

    Private Sub AddMaterialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddMaterialToolStripMenuItem.Click
        Me.Enabled = False
        MaterialForm.Show()
    End Sub

    Private Sub AddSenderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddSenderToolStripMenuItem.Click
        Me.Enabled = False
        SenderForm.Show()
    End Sub

    ''' <summary>
    ''' Application.Exit also closes every other open form, so closing the menu ends the program
    ''' even if a child form is still open.
    ''' </summary>
    Private Sub MenuForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Application.Exit()
    End Sub

    Private Sub AddReceiverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddReceiverToolStripMenuItem.Click
        Me.Enabled = False
        ReceiverForm.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub UIDesingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UIDesingToolStripMenuItem.Click
        Me.Enabled = False
        InterfaceDesignForm.Show()
    End Sub

    Private Sub AddDriverInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddDriverInfoToolStripMenuItem.Click
        Me.Enabled = False
        DriverForm.Show()
    End Sub

    Private Sub AddVhiceleInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddVhiceleInfoToolStripMenuItem.Click
        Me.Enabled = False
        VhicaleForm.Show()
    End Sub

    Private Sub AddWeightPriceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddWeightPriceToolStripMenuItem.Click
        Me.Enabled = False
        WeightPriceForm.Show()
    End Sub

    Private Sub AbutUSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AbutUSToolStripMenuItem.Click
        Me.Enabled = False
        AbutusForm.Show()
    End Sub
    ''' <summary>
    ''' Relabels the six Add items with the captions stored in the single row whose ID is 1; for
    ''' example, a Vhicale value of Truck gives "Add Truck". Vasha does not touch these six items,
    ''' so these captions stay the same in either language. A missing row or a failed query leaves
    ''' the designer text in place and only shows a message.
    ''' </summary>
    Private Sub Weight_Field_Name()
        Dim query As String = "SELECT * FROM Weight_Field_Name WHERE ID = @ID"
        Dim fixedID As String = "1" ' ID সব সময় ফিক্সড থাকবে

        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()
                Using cmd As New OleDbCommand(query, conn)
                    ' OleDb binds parameters by position, not by name, so @ID is only a label.
                    ' Keep one AddWithValue per placeholder, in the same order as in the query.
                    cmd.Parameters.AddWithValue("@ID", fixedID) ' প্যারামিটার যোগ করা

                    Using reader As OleDbDataReader = cmd.ExecuteReader()
                        If reader.Read() Then

                            AddVhiceleInfoToolStripMenuItem.Text = "Add " & reader("Vhicale").ToString()
                            AddWeightPriceToolStripMenuItem.Text = "Add " & reader("Weight_Price").ToString()
                            AddDriverInfoToolStripMenuItem.Text = "Add " & reader("Driver_name").ToString()
                            AddMaterialToolStripMenuItem.Text = "Add " & reader("Material_name").ToString()
                            AddSenderToolStripMenuItem.Text = "Add " & reader("Sender_name").ToString()
                            AddReceiverToolStripMenuItem.Text = "Add " & reader("Receiver_name").ToString()
                        Else
                            MessageBox.Show("No data found for the selected Weight_id.")
                        End If
                    End Using

                End Using

            Catch ex As Exception
                MessageBox.Show("ডেটা লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Saves the language choice to every row of settingBE_Table, since the UPDATE has no WHERE. It
    ''' runs on any text change, including typing, and unlike the operator combo it does not check
    ''' the list, so partially typed text is saved too. Menu captions are not retranslated here;
    ''' within this file Vasha runs only on load, so a new choice shows when the form next loads.
    ''' </summary>
    Private Sub ToolStripComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.TextChanged

        ' Blank text stops before the UPDATE, so an empty value is never written; the message
        ' appears each time the box is emptied.
        If String.IsNullOrWhiteSpace(ToolStripComboBox1.Text) Then
            MessageBox.Show("অনুগ্রহ করে একটি মান নির্বাচন করুন!")
            Exit Sub
        End If

        Dim query As String = "UPDATE settingBE_Table SET bangla = @bangla"

        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()
                Using cmd As New OleDbCommand(query, conn)

                    cmd.Parameters.AddWithValue("@bangla", ToolStripComboBox1.Text)

                    Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                    If rowsAffected > 0 Then

                    Else

                    End If

                End Using
            Catch ex As Exception
                MessageBox.Show("ডেটা আপডেট করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using


    End Sub


    ''' <summary>
    ''' Reads bangla from every row, and each row overwrites the text. With several rows the last
    ''' one read wins. With no rows the box stays blank, which Vasha treats as English.
    ''' </summary>
    Private Sub LoadBanglaField()


        ' ComboBox-এ bangla ফিল্ডের ডাটা লোড করা
        Dim query As String = "SELECT bangla FROM settingBE_Table"

        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()
                Using cmd As New OleDbCommand(query, conn)
                    Using reader As OleDbDataReader = cmd.ExecuteReader()
                        ToolStripComboBox1.Items.Clear()
                        While reader.Read()

                            ' Set on the hosted ComboBox: Mono's ToolStripComboBox.Text setter raises
                            ' TextChanged once more with the old, blank text.
                            ToolStripComboBox1.ComboBox.Text = reader("bangla").ToString()
                        End While
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show("bangla ফিল্ড লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Only the exact text বাংলা selects the Bangla captions; any other text, including English or
    ''' blank, falls to the English branch. Both branches set the same 21 items, so switching
    ''' language leaves no caption from the other language behind.
    ''' </summary>
    Public Sub Vasha()
        If ToolStripComboBox1.Text = "বাংলা" Then

            BanglaToolStripMenuItem.Text = "ভাষা"
            CompanyNameToolStripMenuItem.Text = "কম্পানি নাম"
            SerialPortToolStripMenuItem.Text = "সিরিয়াল কমিনিকেশন পোর্ট"

            SMSToolStripMenuItem.Text = "এস এম এস সেটিং"
            LoginToolStripMenuItem.Text = "এস এম এস লগিন"
            RagistationToolStripMenuItem.Text = "রেজিস্টেশন"
            RecargeToolStripMenuItem.Text = "এস এম এস রিচার্জ"
            DefoltToolStripMenuItem.Text = "ডিফাল্ট নাম্বার"

            EmailToolStripMenuItem.Text = "ইমেইল"
            LoginToolStripMenuItem1.Text = "ইমেইল লগিন"

            ReportDesingToolStripMenuItem.Text = "রির্পোট ডিজাইন"
            StWeightToolStripMenuItem1.Text = "প্রতিবেদন নির্বাচন করুন"
            NdWeightToolStripMenuItem1.Text = "রির্পোট লেখার সাইজ"

            UIDesingToolStripMenuItem.Text = "ইন্টারফেস ডিজাইন"
            InQuiryToolStripMenuItem.Text = "অনুসন্ধান"
            WeightToolStripMenuItem.Text = "ওজন নিন"

            DataMantenaceToolStripMenuItem.Text = "ডেটা রক্ষণাবেক্ষণ"
            SettingToolStripMenuItem.Text = "সেটিং"
            AbutUSToolStripMenuItem.Text = "আমাদের সম্বন্ধে"
            LogoutToolStripMenuItem.Text = "লগআউট"
            ExitToolStripMenuItem.Text = "বন্ধ করুণ"
        Else

            CompanyNameToolStripMenuItem.Text = "Company Name"
            BanglaToolStripMenuItem.Text = "Language"
            SerialPortToolStripMenuItem.Text = "Serial Comiunication Port"

            SMSToolStripMenuItem.Text = "SMS Setting"
            LoginToolStripMenuItem.Text = "SMS Login"
            RagistationToolStripMenuItem.Text = "Ragistation"
            RecargeToolStripMenuItem.Text = "Recharge"
            DefoltToolStripMenuItem.Text = "Default No"

            EmailToolStripMenuItem.Text = "Email"
            LoginToolStripMenuItem1.Text = "Login"

            ReportDesingToolStripMenuItem.Text = "Report Desing"
            StWeightToolStripMenuItem1.Text = "Choose Report"
            NdWeightToolStripMenuItem1.Text = "font Size"

            UIDesingToolStripMenuItem.Text = "Interface Design"
            InQuiryToolStripMenuItem.Text = "InQuiry"
            WeightToolStripMenuItem.Text = "Weight"

            DataMantenaceToolStripMenuItem.Text = "Data Mainten"
            SettingToolStripMenuItem.Text = "Setting"
            AbutUSToolStripMenuItem.Text = "About us"
            LogoutToolStripMenuItem.Text = "Logout"
            ExitToolStripMenuItem.Text = "Exit"

        End If
    End Sub

    ''' <summary>
    ''' This shows the form before disabling, the reverse of most handlers, but either way the menu
    ''' ends up disabled until the opened form re-enables it.
    ''' </summary>
    Private Sub LoginToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LoginToolStripMenuItem1.Click
        EmailForm.Show()
        Me.Enabled = False

    End Sub

    Private Sub RagistationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RagistationToolStripMenuItem.Click
        SMSRegi.Show()
        Me.Enabled = False
    End Sub

    Private Sub LoginToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoginToolStripMenuItem.Click
        SMSLoginForm.Show()
        Me.Enabled = False
    End Sub

    Private Sub RecargeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecargeToolStripMenuItem.Click
        SMSRechargeForm.Show()
        Me.Enabled = False

    End Sub

    Private Sub DefoltToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefoltToolStripMenuItem.Click
        FixSMS.Show()
        Me.Enabled = False
    End Sub

    Private Sub LoginOPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoginOPToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' This does not disable the menu, so the rest of the menu stays usable while the server form
    ''' is open.
    ''' </summary>
    Private Sub ServerConfigurationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServerConfigurationToolStripMenuItem.Click
        ServerForm.Show()

    End Sub

    Private Sub StWeightToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles StWeightToolStripMenuItem1.Click
        billD.Show()
        Me.Enabled = False
    End Sub


    ''' <summary>
    ''' Takes LoginUser from the first row of Powre_User_Table. Every privilege check compares
    ''' against that value. If there are no rows or an error occurs, the text is left unchanged; an
    ''' error is shown.
    ''' </summary>
    Public Sub CruntOperator()
        Dim query As String = "SELECT * FROM Powre_User_Table"

        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()
                Using cmd As New OleDbCommand(query, conn)
                    Using reader As OleDbDataReader = cmd.ExecuteReader()
                        ' Only the first row the reader returns is used, and any later rows are
                        ' ignored.
                        If reader.Read() Then
                            ' ডেটা লোড করে বিবরণ প্রদর্শন করুন
                            LoginOPToolStripMenuItem.Text = reader("LoginUser").ToString()

                        Else


                        End If
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show("অপারেটর লোড করতে সমস্যা হয়েছে: " & ex.Message)

            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Reads the current operator from Powre_User_Table into CRusar and shows it; Settings is
    ''' enabled only for the privileged operator. Used after a login and after an Operator Power pick.
    ''' </summary>
    Public Sub ShowCurrentOperator()
        CRuserMOD.CRu()
        Label1.Text = CRuserMOD.CRusar
        SettingToolStripMenuItem.Enabled = (LoginOPToolStripMenuItem.Text = CRuserMOD.CRusar)
    End Sub


    ''' <summary>
    ''' Fires on every text change, including typing, but writes only a listed operator's name, not
    ''' a half-typed or erased one. The UPDATE has no WHERE, so cr is set on every row of
    ''' Powre_User_Table.
    ''' </summary>
    Private Sub ToolStripComboBox2_TextChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox2.TextChanged
        If Not ToolStripComboBox2.Items.Contains(ToolStripComboBox2.Text) Then Return

        Dim query As String = "UPDATE Powre_User_Table SET cr = @cr"

        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()
                Using cmd As New OleDbCommand(query, conn)

                    cmd.Parameters.AddWithValue("@cr", ToolStripComboBox2.Text)

                    Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                    ' Because every row is updated, rowsAffected equals the row count. An empty
                    ' table gives 0, so the label and the Settings state are not refreshed.
                    If rowsAffected > 0 Then
                        ' The picked operator is current at once, as after a login.
                        ShowCurrentOperator()
                    Else

                    End If

                End Using
            Catch ex As Exception
                MessageBox.Show("ডেটা আপডেট করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using


    End Sub

    ''' <summary>
    ''' Allopra must run first because it fills CRuserMOD.Alluser, which is then copied into the
    ''' combo. Clearing first keeps repeat calls from adding duplicate names. This list is also what
    ''' the ToolStripComboBox2 TextChanged handler checks, so a name not loaded here can never be
    ''' written to cr.
    ''' </summary>
    Public Sub Combb()

        CRuserMOD.Allopra()
        ToolStripComboBox2.Items.Clear()
        For Each user As String In CRuserMOD.Alluser
            ToolStripComboBox2.Items.Add(user)
        Next


    End Sub


    ''' <summary>
    ''' This only reveals the operator combo; the actual change happens in its TextChanged handler.
    ''' For a non-privileged operator the combo is hidden again, in case it was still visible from
    ''' an earlier privileged use.
    ''' </summary>
    Private Sub OparetorPowerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OparetorPowerToolStripMenuItem.Click

        If LoginOPToolStripMenuItem.Text = CRuserMOD.CRusar Then

            ToolStripComboBox2.Visible = True
        Else
            ToolStripComboBox2.Visible = False
            MessageBox.Show("ওপশনটি আপনার লিমিটের বাইরে।")
        End If

    End Sub

    Private Sub SerialResetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SerialResetToolStripMenuItem.Click
        ' This uses the same privilege test as adding an operator. A denied operator gets a
        ' message and the menu stays enabled.
        If LoginOPToolStripMenuItem.Text = CRuserMOD.CRusar Then
            ResetSLForm.Show()
            Me.Enabled = False
        Else
            MessageBox.Show("ওপশনটি আপনার লিমিটের বাইরে।")
        End If


    End Sub
End Class
