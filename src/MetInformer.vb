''' <summary>
''' At load, copies each row of Form1's lMeet into its own list, taking the first column and
''' sub-items 2 and 3. Button1 only closes the form.
''' </summary>
Public Class MetInformer
    Private Sub MetInformer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListView1.Items.Clear()
        For Each lvi As ListViewItem In Form1.lMeet.Items
            With ListView1.Items.Add(lvi.Text)
                .SubItems.Add(lvi.SubItems(2).Text)
                .SubItems.Add(lvi.SubItems(3).Text)
            End With
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
