''' <summary>
''' When shown, paints itself, checks the update address and reads the feed only if that check left
''' the form open. Button1 acts on its own caption, and the link opens a web page in the default
''' browser.
''' </summary>
Public Class UpdaterForm
    Private Sub UpdaterForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Paints the form before the blocking network check runs inside the Shown handler.
        Me.Refresh()
        ' verifyURL closes the form when the server is down; the feed is read only after it.
        verifyURL("http://updates.example/icontacts/update/latest.xml")
        If Me.IsDisposed = False Then
            ParsingUsingXmlTextReader.Main()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The caption decides the action: "Update!" runs Form1's update handler, and any other
        ' text closes the form.
        If Button1.Text = "Update!" Then
            Form1.UpdateToolStripMenuItem_Click_1(sender, e)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.ralrenex.net/icontacts")
    End Sub
End Class
