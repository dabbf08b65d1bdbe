<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FristWeight
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LiveWeightlabel = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.LoadWeightlabel = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Ldatelabel = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Ltimelabel = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.UnloadWeightlabel = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Udatelabel = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Utimelabel = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.netweightlabel = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NetTimeLabel = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.monlabel = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.kglabel = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Weight ID"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(127, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Truck No"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(127, 44)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Wheel"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(127, 76)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox3.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Weight Price"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(127, 108)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox4.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Driver"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(127, 140)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox5.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 175)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Driver Mobile"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(127, 172)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox6.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 207)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Material"
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(127, 204)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox7.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 239)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Material Price"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(127, 236)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox8.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 271)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Quantity"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(127, 268)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(180, 20)
        Me.TextBox1.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 303)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Quantity Type"
        '
        'ComboBox20
        '
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(127, 300)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox20.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 335)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Ship Name"
        '
        'ComboBox19
        '
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(127, 332)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox19.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 367)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Weight Type"
        '
        'ComboBox18
        '
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(127, 364)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox18.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 399)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Dust"
        '
        'ComboBox17
        '
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(127, 396)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox17.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(332, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Sender"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(447, 12)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox9.TabIndex = 27
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(332, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Sender Address"
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(447, 44)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox10.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(332, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Sender Mobile"
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(447, 76)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox11.TabIndex = 31
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(332, 111)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Sender Email"
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(447, 108)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox12.TabIndex = 33
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(332, 143)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 13)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Receiver"
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(447, 140)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox13.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(332, 175)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 13)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Receiver Address"
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(447, 172)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox14.TabIndex = 37
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(332, 207)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 13)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Receiver Mobile"
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(447, 204)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox15.TabIndex = 39
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(332, 239)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 13)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Receiver Email"
        '
        'ComboBox16
        '
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(447, 236)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox16.TabIndex = 41
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(332, 271)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 13)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "Load Operator"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(447, 268)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(180, 20)
        Me.TextBox5.TabIndex = 43
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(332, 303)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Unload Operator"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(447, 300)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(180, 20)
        Me.TextBox6.TabIndex = 45
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(332, 335)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(110, 13)
        Me.Label24.TabIndex = 46
        Me.Label24.Text = "Status"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(447, 332)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(180, 20)
        Me.TextBox4.TabIndex = 47
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(332, 367)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 13)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "Comment"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(447, 364)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(180, 20)
        Me.TextBox7.TabIndex = 49
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(652, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 13)
        Me.Label26.TabIndex = 50
        Me.Label26.Text = "Load Weight"
        '
        'LoadWeightlabel
        '
        Me.LoadWeightlabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadWeightlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadWeightlabel.Location = New System.Drawing.Point(767, 12)
        Me.LoadWeightlabel.Name = "LoadWeightlabel"
        Me.LoadWeightlabel.Size = New System.Drawing.Size(180, 20)
        Me.LoadWeightlabel.TabIndex = 51
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(652, 47)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(110, 13)
        Me.Label27.TabIndex = 52
        Me.Label27.Text = "Load Date"
        '
        'Ldatelabel
        '
        Me.Ldatelabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ldatelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ldatelabel.Location = New System.Drawing.Point(767, 44)
        Me.Ldatelabel.Name = "Ldatelabel"
        Me.Ldatelabel.Size = New System.Drawing.Size(180, 20)
        Me.Ldatelabel.TabIndex = 53
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(652, 79)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 13)
        Me.Label28.TabIndex = 54
        Me.Label28.Text = "Load Time"
        '
        'Ltimelabel
        '
        Me.Ltimelabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ltimelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltimelabel.Location = New System.Drawing.Point(767, 76)
        Me.Ltimelabel.Name = "Ltimelabel"
        Me.Ltimelabel.Size = New System.Drawing.Size(180, 20)
        Me.Ltimelabel.TabIndex = 55
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(652, 111)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 13)
        Me.Label29.TabIndex = 56
        Me.Label29.Text = "Unload Weight"
        '
        'UnloadWeightlabel
        '
        Me.UnloadWeightlabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnloadWeightlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnloadWeightlabel.Location = New System.Drawing.Point(767, 108)
        Me.UnloadWeightlabel.Name = "UnloadWeightlabel"
        Me.UnloadWeightlabel.Size = New System.Drawing.Size(180, 20)
        Me.UnloadWeightlabel.TabIndex = 57
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(652, 143)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 13)
        Me.Label30.TabIndex = 58
        Me.Label30.Text = "Unload Date"
        '
        'Udatelabel
        '
        Me.Udatelabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Udatelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udatelabel.Location = New System.Drawing.Point(767, 140)
        Me.Udatelabel.Name = "Udatelabel"
        Me.Udatelabel.Size = New System.Drawing.Size(180, 20)
        Me.Udatelabel.TabIndex = 59
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(652, 175)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 13)
        Me.Label31.TabIndex = 60
        Me.Label31.Text = "Unload Time"
        '
        'Utimelabel
        '
        Me.Utimelabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Utimelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Utimelabel.Location = New System.Drawing.Point(767, 172)
        Me.Utimelabel.Name = "Utimelabel"
        Me.Utimelabel.Size = New System.Drawing.Size(180, 20)
        Me.Utimelabel.TabIndex = 61
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(652, 207)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 13)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "Net Weight"
        '
        'netweightlabel
        '
        Me.netweightlabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.netweightlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.netweightlabel.Location = New System.Drawing.Point(767, 204)
        Me.netweightlabel.Name = "netweightlabel"
        Me.netweightlabel.Size = New System.Drawing.Size(180, 20)
        Me.netweightlabel.TabIndex = 63
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(652, 239)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(110, 13)
        Me.Label33.TabIndex = 64
        Me.Label33.Text = "Net Time"
        '
        'NetTimeLabel
        '
        Me.NetTimeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NetTimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetTimeLabel.Location = New System.Drawing.Point(767, 236)
        Me.NetTimeLabel.Name = "NetTimeLabel"
        Me.NetTimeLabel.Size = New System.Drawing.Size(180, 20)
        Me.NetTimeLabel.TabIndex = 65
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(652, 271)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(110, 13)
        Me.Label34.TabIndex = 66
        Me.Label34.Text = "Real Net"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(767, 268)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(180, 20)
        Me.TextBox2.TabIndex = 67
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(652, 303)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 13)
        Me.Label35.TabIndex = 68
        Me.Label35.Text = "Mon"
        '
        'monlabel
        '
        Me.monlabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.monlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monlabel.Location = New System.Drawing.Point(767, 300)
        Me.monlabel.Name = "monlabel"
        Me.monlabel.Size = New System.Drawing.Size(180, 20)
        Me.monlabel.TabIndex = 69
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(652, 335)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 13)
        Me.Label36.TabIndex = 70
        Me.Label36.Text = "Kg"
        '
        'kglabel
        '
        Me.kglabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kglabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kglabel.Location = New System.Drawing.Point(767, 332)
        Me.kglabel.Name = "kglabel"
        Me.kglabel.Size = New System.Drawing.Size(180, 20)
        Me.kglabel.TabIndex = 71
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(652, 367)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(110, 13)
        Me.Label37.TabIndex = 72
        Me.Label37.Text = "Total Price"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(767, 364)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(180, 20)
        Me.TextBox3.TabIndex = 73
        '
        'LiveWeightlabel
        '
        Me.LiveWeightlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LiveWeightlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LiveWeightlabel.Location = New System.Drawing.Point(127, 430)
        Me.LiveWeightlabel.Name = "LiveWeightlabel"
        Me.LiveWeightlabel.Size = New System.Drawing.Size(180, 40)
        Me.LiveWeightlabel.TabIndex = 74
        Me.LiveWeightlabel.Text = "0"
        Me.LiveWeightlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(447, 437)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 26)
        Me.Button1.TabIndex = 75
        Me.Button1.Text = "Weight"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(537, 437)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 26)
        Me.Button4.TabIndex = 76
        Me.Button4.Text = "New"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(627, 437)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 26)
        Me.Button2.TabIndex = 77
        Me.Button2.Text = "Print"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(717, 437)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 26)
        Me.Button3.TabIndex = 78
        Me.Button3.Text = "Report"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'FristWeight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 490)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComboBox20)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ComboBox19)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ComboBox18)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ComboBox17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ComboBox10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ComboBox11)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ComboBox12)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ComboBox13)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.ComboBox14)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ComboBox15)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ComboBox16)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.LoadWeightlabel)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Ldatelabel)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Ltimelabel)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.UnloadWeightlabel)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Udatelabel)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Utimelabel)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.netweightlabel)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.NetTimeLabel)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.monlabel)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.kglabel)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.LiveWeightlabel)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Name = "FristWeight"
        Me.Text = "Weight"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBox7 As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents ComboBox8 As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents ComboBox20 As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ComboBox19 As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents ComboBox18 As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents ComboBox17 As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents ComboBox9 As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents ComboBox10 As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents ComboBox11 As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents ComboBox12 As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents ComboBox13 As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents ComboBox14 As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents ComboBox15 As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents ComboBox16 As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents LoadWeightlabel As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Ldatelabel As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Ltimelabel As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents UnloadWeightlabel As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Udatelabel As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Utimelabel As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents netweightlabel As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents NetTimeLabel As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents monlabel As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents kglabel As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents LiveWeightlabel As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Timer1 As Timer
End Class
