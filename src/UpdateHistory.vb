''' <summary>
''' Shows the running assembly's version in Label1 when the form loads.
''' </summary>
Public Class UpdateHistory
    Private Sub UpdateHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "iContacts " & My.Application.Info.Version.ToString
    End Sub
End Class
