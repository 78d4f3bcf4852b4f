Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Class Form2
    Dim BinFormatter As New BinaryFormatter

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Comparing a string with Nothing also matches an empty string, so a blank name is refused
        ' here.
        If TextBox1.Text = Nothing Then
            MsgBox("Category name is empty!", MsgBoxStyle.Critical)
        ElseIf File.Exists(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & TextBox1.Text) Then
            MsgBox("The category " & TextBox1.Text & " already exists.", MsgBoxStyle.Exclamation)
        Else
            ' A new category starts as an empty users list, the same shape StatikDosyalar writes.
            Dim file As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & TextBox1.Text, FileMode.Create)
            BinFormatter.Serialize(file, New ArrayList(Form1.ListView1.Items))
            file.Close()
            ' Form1 is refreshed only after the file is closed, so the refresh runs with the new
            ' file fully written.
            Form1.ArsivCat()
            Form1.ComboArsiv()
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
