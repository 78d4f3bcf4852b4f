Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

Public Class Add_Meeting
    ''' <summary>
    ''' One formatter serves every load and save on this form. Each file it reads or writes holds a
    ''' whole list as one serialized ArrayList of ListViewItem objects.
    ''' </summary>
    Dim BinFormatter As New BinaryFormatter
    Private Sub Add_Meeting_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Form1 is re-enabled whenever this form closes, whether through Button2, the Close call
        ' after saving, or the window frame.
        Form1.Enabled = True
    End Sub
    ''' <summary>
    ''' Creates the staticfiles folder under the application directory if it is missing. Both
    ''' branches then run DoIt, so a new folder just leaves acat empty.
    ''' </summary>
    Sub ComboArsiv()
        If Not Directory.Exists(AppDomain.CurrentDomain.BaseDirectory & "staticfiles") Then
            Directory.CreateDirectory(AppDomain.CurrentDomain.BaseDirectory & "staticfiles")
            DoIt()
        Else
            DoIt()
        End If
    End Sub
    Sub DoIt()
        ' Refills acat with one entry per file name in staticfiles. The text "Friends" is set
        ' inside the loop, so it is set only when at least one file exists.
        acat.Items.Clear()
        Dim DirectoryName As New System.IO.DirectoryInfo( _
         System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles")
        Dim fi As IO.FileInfo
        For Each fi In DirectoryName.GetFiles
            acat.Items.Add(fi.Name)
            acat.Text = "Friends"
        Next fi
    End Sub
    Private Sub Add_Meeting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here: the file list is filled first, then DateTimePicker1 takes the date
        ' from Form1.lgmeet, which picks the archive file a save will target.
        ComboArsiv()
        DateTimePicker1.Text = Form1.lgmeet.Text
        Form1.Ayarlar()
        TextBox1.Select()
    End Sub
    Private Sub lVeri_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lVeri.DoubleClick
        ' Double-clicking a contact appends its first-column text with a comma separator. For
        ' example, "Ann" and then "Bob" gives "Ann, Bob".
        If TextBox1.Text = "" Then
            TextBox1.Text = lVeri.SelectedItems(0).Text
        Else
            TextBox1.Text = TextBox1.Text & ", " & lVeri.SelectedItems(0).Text
        End If
    End Sub

    Private Sub Add_Meeting_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Column 3 takes the form width minus a fixed 492 pixels. For example, a 900-pixel form
        ' gives it 408.
        lVeri.Columns.Item(3).Width = Me.Width - 492
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        ' In VB an empty string compares equal to Nothing, so a blank name box is rejected here.
        If TextBox1.Text = Nothing Then
            MsgBox("Usernames are empty!", vbCritical)
        Else
            ' If an archive already exists for the chosen date, the new meeting is appended to it.
            ' Otherwise a new file is started. After appending, the list is reloaded from the file
            ' just written.
            If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text) Then
                UzerineYaz()
                HemencecikYukle()
            Else
                YeniYaz()
            End If
            If Form1.lMeet.Items.Count > 0 Then Form1.lMeet.Items(Form1.lMeet.Items.Count - 1).EnsureVisible()
            Form1.Arsiv()
            ' For example, three meetings make the label read "Meetings (3)".
            Form1.bMeet.Text = "Meetings (" & Form1.lMeet.Items.Count & ")"
            Close()
        End If

    End Sub
    Sub UzerineYaz()
        On Error Resume Next
        ' The date's existing list is reloaded first, so the new row is added to it instead of
        ' replacing it.
        HemencecikYukle()
        Dim lvi As ListViewItem = Form1.lMeet.Items.Add(TextBox1.Text)
        lvi.SubItems.Add(DateTimePicker1.Text)
        lvi.SubItems.Add(DateTimePicker2.Text)
        lvi.SubItems.Add("Waiting")
        lvi.Font = New Font("Segoe UI", 9, FontStyle.Bold)
        ' This discards any error from loading or building the row, so the check below reports
        ' only a failed write.
        Err.Clear()
        ' FileMode.Create truncates the file, so afterward it holds exactly the current list.
        Dim aktar As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, FileMode.Create)
        BinFormatter.Serialize(aktar, New ArrayList(Form1.lMeet.Items))
        aktar.Close()
        If Err.Number <> 0 Then
            MsgBox("An error occured on the saving file " & AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Form1.Text = "[" & DateTimePicker1.Text & "] - iContacts"
        Form1.Meet2()
        If iSettings.CheckBox1.Checked = True Then
            ' The backup folder in ABT2 is emptied and refilled with a copy of the archive folder
            ' only if it already exists.
            If Directory.Exists(iSettings.ABT2.Text) Then
                Directory.Delete(iSettings.ABT2.Text, True)
                Directory.CreateDirectory(iSettings.ABT2.Text)
                Form1.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "archive", iSettings.ABT2.Text, False)
            End If
        End If
    End Sub
    Sub HemencecikYukle()
        On Error Resume Next
        ' The list is cleared first so it shows only the file's contents. If the open or the
        ' deserialize fails, the error is skipped and the list stays empty.
        Form1.lMeet.Items.Clear()
        Dim oku As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, FileMode.Open)
        Form1.lMeet.Items.AddRange(BinFormatter.Deserialize(oku).ToArray(GetType(ListViewItem)))
        oku.Close()
    End Sub

    Sub YeniYaz()
        On Error Resume Next
        ' The list is cleared, so the new file holds just this one meeting.
        Form1.lMeet.Items.Clear()
        Dim lvi As ListViewItem = Form1.lMeet.Items.Add(TextBox1.Text)
        lvi.SubItems.Add(DateTimePicker1.Text)
        lvi.SubItems.Add(DateTimePicker2.Text)
        lvi.SubItems.Add("Waiting")
        lvi.Font = New Font("Segoe UI", 9, FontStyle.Bold)
        Dim aktar As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, FileMode.Create)
        BinFormatter.Serialize(aktar, New ArrayList(Form1.lMeet.Items))
        aktar.Close()
        ' Err is not cleared beforehand on this path, so an error from any earlier step also shows
        ' this message.
        If Err.Number <> 0 Then
            MsgBox("An error occured on the saving file " & AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Form1.lgmeet takes the new date only on this path.
        Form1.lgmeet.Text = DateTimePicker1.Text
        Form1.Text = "[" & DateTimePicker1.Text & "] - iContacts"
        Form1.Meet2()
        If iSettings.CheckBox1.Checked = True Then
            Dim d As String = iSettings.ABT2.Text
            ' Any existing backup folder is deleted. CopyDirectory is then called whether the
            ' folder existed or not.
            If Directory.Exists(d) Then
                Directory.Delete(d, True)
            End If
            Form1.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "archive", iSettings.ABT2.Text, False)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub acat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles acat.SelectedIndexChanged
        On Error Resume Next

        Dim files As String = acat.Text
        ' The selected name is a file in staticfiles in the same serialized ListViewItem format,
        ' and it replaces the contact list. If the file is missing, a message is shown and the old
        ' list stays.
        If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & files) Then
            lVeri.Items.Clear()
            Dim oku As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & files, FileMode.Open)
            lVeri.Items.AddRange(BinFormatter.Deserialize(oku).ToArray(GetType(ListViewItem)))
            oku.Close()
        Else
            MsgBox("The file " & AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & files & " is not found.", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
