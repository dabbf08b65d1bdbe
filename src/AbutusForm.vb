''' <summary>
''' Shows the program's name and version, read from the assembly's attributes.
''' </summary>
Public Class AbutusForm

    Private Sub AbutusForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub AbutusForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString()
    End Sub
End Class
