Imports System.IO, System.Xml.Serialization, System.Runtime.Serialization.Formatters.Binary, System.Runtime.Serialization
''' <summary>
''' The dialog edits the selected row of Form1.lMeet and saves that list to a per-date file in the
''' "archive" folder beside the program. On load it fills lVeri from LData.dat and lists the files
''' of the "staticfiles" folder in acat; picking one of them reloads lVeri from that file. Saving
''' compares DateTimePicker1 with olddate: the same text rewrites the row in place, while different
''' text moves the row from the old date's file to the new date's file. After a successful save, if
''' iSettings.CheckBox1 is checked and the folder in iSettings.ABT2 exists, that folder is rebuilt
''' as a copy of "archive".
''' </summary>
Public Class Dialog2
    ''' <summary>
    ''' A single formatter is shared by every load and save; the files hold an ArrayList of
    ''' ListViewItem.
    ''' </summary>
    Dim BinFormatter As New BinaryFormatter
    Sub Yukle()
        ' If LData.dat is missing or unreadable, the error is skipped and lVeri stays empty.
        On Error Resume Next
        lVeri.Items.Clear()
        Dim fs As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "LData.dat", FileMode.Open)
        ' Deserialize returns Object, so ToArray is bound late and works only when the stored
        ' object is an ArrayList of ListViewItem.
        lVeri.Items.AddRange(BinFormatter.Deserialize(fs).ToArray(GetType(System.Windows.Forms.ListViewItem)))
        fs.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub Dialog2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Form1 is re-enabled here, so it is re-enabled however the dialog closes.
        Form1.Enabled = True
    End Sub
    Sub ComboArsiv()
        ' Both branches end in DoIt, so DoIt always reads an existing folder, which may be empty.
        If Directory.Exists(AppDomain.CurrentDomain.BaseDirectory & "staticfiles") Then
            DoIt()
        Else
            Directory.CreateDirectory(AppDomain.CurrentDomain.BaseDirectory & "staticfiles")
            DoIt()

        End If
    End Sub

    ''' <summary>
    ''' lVeri is filled from LData.dat before acat is listed, and focus then goes to TextBox1.
    ''' </summary>
    Private Sub Dialog2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Yukle()
        ComboArsiv()
        TextBox1.Select()

    End Sub
    Sub DoIt()
        acat.Items.Clear()
        Dim ACat_Info As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory & "staticfiles")
        Dim ACat_Dosyalar As IO.FileInfo() = ACat_Info.GetFiles
        Dim ACat_sira As IO.FileInfo
        ' acat.Text is set inside the loop, so it becomes "Friends" only when the folder has at
        ' least one file.
        For Each ACat_sira In ACat_Dosyalar
            acat.Items.Add(ACat_sira.Name)
            acat.Text = "Friends"

        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The dialog closes on every path, even after the empty-username message.
        On Error Resume Next
        If TextBox1.Text = Nothing Then
            MsgBox("Usernames are empty!", MsgBoxStyle.Critical)
        Else
            ' The dates are compared as displayed text, so any difference in the shown text takes
            ' the move path.
            If DateTimePicker1.Text = olddate.Text Then
                UzerineYaz()
            Else
                TasiVeSil()
            End If
        End If
        Me.Close()
    End Sub
    Sub UzerineYaz()
        On Error Resume Next
        ' If no row is selected, these three lines fail and are skipped, and the file is still
        ' written. Err stays set, so the message appears and the title and backup steps are
        ' skipped.
        Form1.lMeet.SelectedItems(0).Text = TextBox1.Text
        Form1.lMeet.SelectedItems(0).SubItems(1).Text = DateTimePicker1.Text
        Form1.lMeet.SelectedItems(0).SubItems(2).Text = DateTimePicker2.Text
        ' The file is named from the picker text, and FileMode.Create overwrites any existing file
        ' for that date.
        Dim fs As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, FileMode.Create)
        BinFormatter.Serialize(fs, New ArrayList(Form1.lMeet.Items))
        fs.Close()
        If Err.Number <> 0 Then
            MsgBox("An error occured on the saving file " & AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Form1.Text = "[" & DateTimePicker1.Text & "] - iContacts"

        If iSettings.CheckBox1.Checked = True Then
            If Directory.Exists(iSettings.ABT2.Text) Then
                ' The backup replaces the whole folder: it is deleted with its contents,
                ' recreated, and refilled from "archive".
                Directory.Delete(iSettings.ABT2.Text, True)
                Directory.CreateDirectory(iSettings.ABT2.Text)
                Form1.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "archive", iSettings.ABT2.Text, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' If the date's file is missing, lMeet stays cleared.
    ''' </summary>
    Sub HemencecikYukle()
        On Error Resume Next
        Form1.lMeet.Items.Clear()
        Dim fs As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, FileMode.Open)
        Form1.lMeet.Items.AddRange(BinFormatter.Deserialize(fs).ToArray(GetType(System.Windows.Forms.ListViewItem)))

        fs.Close()
    End Sub
    ''' <summary>
    ''' There is no handler here, so an error goes back to TasiVeSil's Resume Next, which skips the
    ''' rest of this method, including the backup.
    ''' </summary>
    Sub EskiyiKaydet()
        Dim fs As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & olddate.Text, FileMode.Create)
        BinFormatter.Serialize(fs, New ArrayList(Form1.lMeet.Items))
        fs.Close()
        If iSettings.CheckBox1.Checked = True Then
            If Directory.Exists(iSettings.ABT2.Text) Then
                Directory.Delete(iSettings.ABT2.Text, True)
                Directory.CreateDirectory(iSettings.ABT2.Text)
                Form1.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "archive", iSettings.ABT2.Text, False)
            End If
        End If
    End Sub
    Sub TasiVeSil()
        On Error Resume Next
        ' The row is removed before the old list is saved, so the old date's file no longer
        ' contains it.
        Form1.lMeet.SelectedItems(0).Remove()
        ' This clears any error from Remove, so only a save failure stops the move.
        Err.Clear()
        EskiyiKaydet()
        If Err.Number <> 0 Then
            MsgBox("An error occured on the saving file " & AppDomain.CurrentDomain.BaseDirectory & "archive\" & olddate.Text & vbNewLine & Err.Description, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        HemencecikYukle()

        ' The re-added row holds the name, both picker values and the status "Waiting", in bold
        ' Segoe UI 9.
        With Form1.lMeet.Items.Add(TextBox1.Text)
            .SubItems.Add(DateTimePicker1.Text)
            .SubItems.Add(DateTimePicker2.Text)
            .SubItems.Add("Waiting")
            .Font = New Font("Segoe UI", 9, FontStyle.Bold)

            ' Clearing Err here means a failed load of the new date's file, such as one not yet
            ' created, does not block this save.
            Err.Clear()
            Dim fsa As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, FileMode.Create)
            BinFormatter.Serialize(fsa, New ArrayList(Form1.lMeet.Items))
            fsa.Close()
            If Err.Number <> 0 Then
                MsgBox("An error occured on the saving file " & AppDomain.CurrentDomain.BaseDirectory & "archive\" & DateTimePicker1.Text, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Form1.Text = "[" & DateTimePicker1.Text & "] - iContacts"
            Form1.Arsiv()
            If iSettings.CheckBox1.Checked = True Then
                If Directory.Exists(iSettings.ABT2.Text) Then
                    Directory.Delete(iSettings.ABT2.Text, True)
                    Directory.CreateDirectory(iSettings.ABT2.Text)
                    Form1.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "archive", iSettings.ABT2.Text, False)
                End If
            End If
        End With
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
    End Sub

    Private Sub acat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles acat.SelectedIndexChanged
        On Error Resume Next
        ' If acat.Text does not name a file in staticfiles, a message is shown and lVeri keeps its
        ' rows.
        If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & acat.Text) Then
            lVeri.Items.Clear()
            Dim fs As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & acat.Text, FileMode.Open)
            lVeri.Items.AddRange(BinFormatter.Deserialize(fs).ToArray(GetType(System.Windows.Forms.ListViewItem)))

            fs.Close()
        Else
            MsgBox("The file " & AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & acat.Text & " is not found.", MsgBoxStyle.Exclamation)
        End If
    End Sub


  
End Class
