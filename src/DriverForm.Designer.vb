<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DriverForm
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
        Me.Label1 = New Label()
        Me.ComboBox1 = New ComboBox()
        Me.Label2 = New Label()
        Me.TextBox1 = New TextBox()
        Me.Label3 = New Label()
        Me.TextBox2 = New TextBox()
        Me.Button2 = New Button()
        Me.Button1 = New Button()
        Me.Button3 = New Button()
        Me.DataGridView1 = New DataGridView()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 18)
        Me.Label1.Text = "Driver Code"
        Me.ComboBox1.Location = New Point(110, 15)
        Me.ComboBox1.Size = New Size(250, 20)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(12, 48)
        Me.Label2.Text = "Driver Name"
        Me.TextBox1.Location = New Point(110, 45)
        Me.TextBox1.Size = New Size(250, 20)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(12, 78)
        Me.Label3.Text = "Driver Mobile"
        Me.TextBox2.Location = New Point(110, 75)
        Me.TextBox2.Size = New Size(250, 20)
        Me.Button2.Location = New Point(280, 105)
        Me.Button2.Size = New Size(80, 30)
        Me.Button2.Text = "Save"
        Me.Button1.Location = New Point(195, 105)
        Me.Button1.Size = New Size(80, 30)
        Me.Button1.Text = "Refresh"
        Me.Button3.Location = New Point(110, 105)
        Me.Button3.Size = New Size(80, 30)
        Me.Button3.Text = "Delete"
        Me.DataGridView1.Location = New Point(12, 150)
        Me.DataGridView1.Size = New Size(460, 200)
        '
        'DriverForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 362)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.ComboBox1, Me.Label2, Me.TextBox1, Me.Label3, Me.TextBox2, Me.Button2, Me.Button1, Me.Button3, Me.DataGridView1})
        Me.Name = "DriverForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Driver Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents DataGridView1 As DataGridView
End Class
