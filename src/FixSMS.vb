Public Class FixSMS

    Private Sub FixSMS_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub
End Class
