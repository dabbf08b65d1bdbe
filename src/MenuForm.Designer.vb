<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.WeightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InQuiryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataMantenaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddOperatoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewOperatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OparetorPowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.AddMaterialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddSenderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddReceiverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddDriverInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddVhiceleInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddWeightPriceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BanglaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.CompanyNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SerialPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RagistationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefoltToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServerConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportDesingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StWeightToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NdWeightToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UIDesingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SerialResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbutUSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginOPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.background_colour
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WeightToolStripMenuItem, Me.InQuiryToolStripMenuItem, Me.DataMantenaceToolStripMenuItem, Me.SettingToolStripMenuItem, Me.AbutUSToolStripMenuItem, Me.LogoutToolStripMenuItem, Me.ExitToolStripMenuItem, Me.LoginOPToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(743, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'WeightToolStripMenuItem
        '
        Me.WeightToolStripMenuItem.Name = "WeightToolStripMenuItem"
        Me.WeightToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.WeightToolStripMenuItem.Text = "Weight"
        '
        'InQuiryToolStripMenuItem
        '
        Me.InQuiryToolStripMenuItem.Name = "InQuiryToolStripMenuItem"
        Me.InQuiryToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.InQuiryToolStripMenuItem.Text = "Inquiry"
        '
        'DataMantenaceToolStripMenuItem
        '
        Me.DataMantenaceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddOperatoreToolStripMenuItem, Me.AddMaterialToolStripMenuItem, Me.AddSenderToolStripMenuItem, Me.AddReceiverToolStripMenuItem, Me.AddDriverInfoToolStripMenuItem, Me.AddVhiceleInfoToolStripMenuItem, Me.AddWeightPriceToolStripMenuItem})
        Me.DataMantenaceToolStripMenuItem.Name = "DataMantenaceToolStripMenuItem"
        Me.DataMantenaceToolStripMenuItem.Size = New System.Drawing.Size(105, 20)
        Me.DataMantenaceToolStripMenuItem.Text = "Data Mantenace"
        '
        'AddOperatoreToolStripMenuItem
        '
        Me.AddOperatoreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewOperatorToolStripMenuItem, Me.ChangePasswordToolStripMenuItem, Me.OparetorPowerToolStripMenuItem})
        Me.AddOperatoreToolStripMenuItem.Name = "AddOperatoreToolStripMenuItem"
        Me.AddOperatoreToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddOperatoreToolStripMenuItem.Text = "Add Operatore"
        '
        'AddNewOperatorToolStripMenuItem
        '
        Me.AddNewOperatorToolStripMenuItem.Name = "AddNewOperatorToolStripMenuItem"
        Me.AddNewOperatorToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddNewOperatorToolStripMenuItem.Text = "Add New Operator"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change Password"
        '
        'OparetorPowerToolStripMenuItem
        '
        Me.OparetorPowerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox2})
        Me.OparetorPowerToolStripMenuItem.Name = "OparetorPowerToolStripMenuItem"
        Me.OparetorPowerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OparetorPowerToolStripMenuItem.Text = "Oparetor Power"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox2.Visible = False
        '
        'AddMaterialToolStripMenuItem
        '
        Me.AddMaterialToolStripMenuItem.Name = "AddMaterialToolStripMenuItem"
        Me.AddMaterialToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddMaterialToolStripMenuItem.Text = "Add Material"
        '
        'AddSenderToolStripMenuItem
        '
        Me.AddSenderToolStripMenuItem.Name = "AddSenderToolStripMenuItem"
        Me.AddSenderToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddSenderToolStripMenuItem.Text = "Add Sender"
        '
        'AddReceiverToolStripMenuItem
        '
        Me.AddReceiverToolStripMenuItem.Name = "AddReceiverToolStripMenuItem"
        Me.AddReceiverToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddReceiverToolStripMenuItem.Text = "Add Receiver"
        '
        'AddDriverInfoToolStripMenuItem
        '
        Me.AddDriverInfoToolStripMenuItem.Name = "AddDriverInfoToolStripMenuItem"
        Me.AddDriverInfoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddDriverInfoToolStripMenuItem.Text = "Add Driver Info"
        '
        'AddVhiceleInfoToolStripMenuItem
        '
        Me.AddVhiceleInfoToolStripMenuItem.Name = "AddVhiceleInfoToolStripMenuItem"
        Me.AddVhiceleInfoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddVhiceleInfoToolStripMenuItem.Text = "Add Vhicele info"
        '
        'AddWeightPriceToolStripMenuItem
        '
        Me.AddWeightPriceToolStripMenuItem.Name = "AddWeightPriceToolStripMenuItem"
        Me.AddWeightPriceToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddWeightPriceToolStripMenuItem.Text = "Add Weight Price"
        '
        'SettingToolStripMenuItem
        '
        Me.SettingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BanglaToolStripMenuItem, Me.CompanyNameToolStripMenuItem, Me.SerialPortToolStripMenuItem, Me.SMSToolStripMenuItem, Me.EmailToolStripMenuItem, Me.ReportDesingToolStripMenuItem, Me.SerialResetToolStripMenuItem})
        Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
        Me.SettingToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.SettingToolStripMenuItem.Text = "Setting"
        '
        'BanglaToolStripMenuItem
        '
        Me.BanglaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox1})
        Me.BanglaToolStripMenuItem.Name = "BanglaToolStripMenuItem"
        Me.BanglaToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.BanglaToolStripMenuItem.Text = "Bangla"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 23)
        '
        'CompanyNameToolStripMenuItem
        '
        Me.CompanyNameToolStripMenuItem.Name = "CompanyNameToolStripMenuItem"
        Me.CompanyNameToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CompanyNameToolStripMenuItem.Text = "Company Name"
        '
        'SerialPortToolStripMenuItem
        '
        Me.SerialPortToolStripMenuItem.Name = "SerialPortToolStripMenuItem"
        Me.SerialPortToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SerialPortToolStripMenuItem.Text = "Serial Port"
        '
        'SMSToolStripMenuItem
        '
        Me.SMSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem, Me.RagistationToolStripMenuItem, Me.RecargeToolStripMenuItem, Me.DefoltToolStripMenuItem, Me.ServerConfigurationToolStripMenuItem})
        Me.SMSToolStripMenuItem.Name = "SMSToolStripMenuItem"
        Me.SMSToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SMSToolStripMenuItem.Text = "SMS"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.LoginToolStripMenuItem.Text = "Login"
        '
        'RagistationToolStripMenuItem
        '
        Me.RagistationToolStripMenuItem.Name = "RagistationToolStripMenuItem"
        Me.RagistationToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.RagistationToolStripMenuItem.Text = "Ragistation"
        '
        'RecargeToolStripMenuItem
        '
        Me.RecargeToolStripMenuItem.Name = "RecargeToolStripMenuItem"
        Me.RecargeToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.RecargeToolStripMenuItem.Text = "Recharge"
        '
        'DefoltToolStripMenuItem
        '
        Me.DefoltToolStripMenuItem.Name = "DefoltToolStripMenuItem"
        Me.DefoltToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.DefoltToolStripMenuItem.Text = "Default"
        '
        'ServerConfigurationToolStripMenuItem
        '
        Me.ServerConfigurationToolStripMenuItem.Name = "ServerConfigurationToolStripMenuItem"
        Me.ServerConfigurationToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ServerConfigurationToolStripMenuItem.Text = "Server Configuration"
        '
        'EmailToolStripMenuItem
        '
        Me.EmailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem1})
        Me.EmailToolStripMenuItem.Name = "EmailToolStripMenuItem"
        Me.EmailToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EmailToolStripMenuItem.Text = "Email"
        '
        'LoginToolStripMenuItem1
        '
        Me.LoginToolStripMenuItem1.Name = "LoginToolStripMenuItem1"
        Me.LoginToolStripMenuItem1.Size = New System.Drawing.Size(104, 22)
        Me.LoginToolStripMenuItem1.Text = "Login"
        '
        'ReportDesingToolStripMenuItem
        '
        Me.ReportDesingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StWeightToolStripMenuItem1, Me.NdWeightToolStripMenuItem1, Me.UIDesingToolStripMenuItem})
        Me.ReportDesingToolStripMenuItem.Name = "ReportDesingToolStripMenuItem"
        Me.ReportDesingToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ReportDesingToolStripMenuItem.Text = "Report Desing"
        '
        'StWeightToolStripMenuItem1
        '
        Me.StWeightToolStripMenuItem1.Name = "StWeightToolStripMenuItem1"
        Me.StWeightToolStripMenuItem1.Size = New System.Drawing.Size(159, 22)
        Me.StWeightToolStripMenuItem1.Text = "Weight Desing"
        '
        'NdWeightToolStripMenuItem1
        '
        Me.NdWeightToolStripMenuItem1.Name = "NdWeightToolStripMenuItem1"
        Me.NdWeightToolStripMenuItem1.Size = New System.Drawing.Size(159, 22)
        Me.NdWeightToolStripMenuItem1.Text = "Report Font Size"
        '
        'UIDesingToolStripMenuItem
        '
        Me.UIDesingToolStripMenuItem.Name = "UIDesingToolStripMenuItem"
        Me.UIDesingToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.UIDesingToolStripMenuItem.Text = "Interface Design"
        '
        'SerialResetToolStripMenuItem
        '
        Me.SerialResetToolStripMenuItem.Name = "SerialResetToolStripMenuItem"
        Me.SerialResetToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SerialResetToolStripMenuItem.Text = "Serial Reset"
        '
        'AbutUSToolStripMenuItem
        '
        Me.AbutUSToolStripMenuItem.Name = "AbutUSToolStripMenuItem"
        Me.AbutUSToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.AbutUSToolStripMenuItem.Text = "Abut US"
        '
        'LogoutToolStripMenuItem
        '
        Me.LogoutToolStripMenuItem.Name = "LogoutToolStripMenuItem"
        Me.LogoutToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.LogoutToolStripMenuItem.Text = "Logout"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'LoginOPToolStripMenuItem
        '
        Me.LoginOPToolStripMenuItem.Name = "LoginOPToolStripMenuItem"
        Me.LoginOPToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.LoginOPToolStripMenuItem.Text = "loginOP"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(166, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Oparator"
        Me.Label1.Visible = False
        '
        'MenuForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.background_colour
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(743, 426)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MenuForm"
        Me.Text = "MenuForm"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents WeightToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InQuiryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DataMantenaceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SettingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BanglaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CompanyNameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SerialPortToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SMSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RagistationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RecargeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmailToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AbutUSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LogoutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddOperatoreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddMaterialToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddSenderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddReceiverToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddDriverInfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddVhiceleInfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddWeightPriceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefoltToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ReportDesingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StWeightToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents NdWeightToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents UIDesingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddNewOperatorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripComboBox1 As ToolStripComboBox
    Friend WithEvents ServerConfigurationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoginOPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OparetorPowerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripComboBox2 As ToolStripComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents SerialResetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
End Class
