Imports System.IO.Ports

''' <summary>
''' Com_Port_Table row 1: the scale's serial port, typed or picked from the ports found, and its
''' baud rate. FristWeight opens the port with these when it loads.
''' </summary>
Public Class ComForm
    Private Sub ComForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Items.AddRange(SerialPort.GetPortNames())
        Dim row As DataRow = SettingRow.Load("Com_Port_Table")
        If row Is Nothing Then Return
        ComboBox1.Text = row("Port_Name").ToString()
        ComboBox2.Text = row("Baud_Rate").ToString()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SettingRow.Save("Com_Port_Table", {"Port_Name", "Baud_Rate"}, {ComboBox1.Text, ComboBox2.Text})
    End Sub

    Private Sub ComForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub
End Class
