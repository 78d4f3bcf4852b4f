''' <summary>
''' Offers an update. Button1 opens UpdaterForm and then closes this prompt, and Button2 only closes
''' it.
''' </summary>
Public Class UpdateInf
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        UpdaterForm.Show()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
