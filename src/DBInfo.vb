Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Dialog listing each users file with its row count, and totalling the meeting days and meetings
''' kept in the archive folder.
''' </summary>
Public Class DBInfo
    Dim BinFormatter As New BinaryFormatter
    Private Sub DBInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A statement that fails, such as a file that cannot be opened or read, is skipped, and
        ' execution goes on with the next statement.
        On Error Resume Next
        Dim gun As Integer
        Dim toplam As Integer
        For Each fi As FileInfo In New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory & "staticfiles").GetFiles
            Dim oku As New FileStream(fi.FullName, FileMode.Open)
            ' Each users file becomes a row holding its name and the Count of the list it
            ' deserializes to.
            ListView1.Items.Add(fi.Name).SubItems.Add(BinFormatter.Deserialize(oku).Count)
            oku.Close()
        Next
        For Each fi As FileInfo In New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory & "archive").GetFiles
            Dim oku As New FileStream(fi.FullName, FileMode.Open)
            gun = gun + 1
            ' gun counts the day files and toplam adds up their rows. Two days holding 2 and 1
            ' meetings show "Meeting days: 2    Meetings: 3".
            toplam = toplam + BinFormatter.Deserialize(oku).Count
            oku.Close()
        Next
        Label1.Text = "Meeting days: " & gun & "    Meetings: " & toplam
        Label2.Text = "Users: " & AppDomain.CurrentDomain.BaseDirectory & "staticfiles" & vbNewLine & "Meetings: " & AppDomain.CurrentDomain.BaseDirectory & "archive"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
