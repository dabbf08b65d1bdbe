Public Class ServerForm

    Private Sub ServerForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub
End Class
