Public Class Dialog1

    Public Sub New()
        InitializeComponent()
        ' The update check compares the feed's CurVer with tVer, also when the box is not shown.
        tVer.Text = My.Application.Info.Version.ToString
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
