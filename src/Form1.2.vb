' Keeps the contact and meeting lists of a two-view window, users in lVeri and meetings in lMeet,
' and stores them as files under the application base directory. Each list is saved by
' binary-serializing its ListViewItems as an ArrayList into one file. Meeting files in "archive"
' are named by a formatted date, and user files in "staticfiles" are named by category. Loading
' creates the folders, seeds the default files, reads registry settings and fills the lists, and
' saving rewrites one category file and can mirror "staticfiles" to a backup folder. TempCat names
' the category now shown in lVeri, and AUPanelStatus carries the panel setting from Ayarlar into
' Kontrol, so Ayarlar must run first.
Imports System.IO
Imports System.Media
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Prirorel8atDeviantARTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EvotikatTwitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Clicking the bare form area puts the placeholder text back into the uCat box.
    ''' </summary>
    Private Sub Form1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        uCat.Text = "Search..."
    End Sub
    ''' <summary>
    ''' Switches the window to the meetings view: it disables the tabs, hides the user-only buttons
    ''' and lists, collapses the side panel and unchecks aup. The title uses lgmeet, which DFL fills
    ''' with today's archive name.
    ''' </summary>
    Sub Meet()
        bMeet.Font = New Font("Segoe UI", 9, FontStyle.Bold)
        bUser.Font = New Font("Segoe UI", 9, FontStyle.Regular)
        TabControl1.Enabled = False
        bMeet.Checked = True
        bUser.Checked = False
        lVeri.Visible = False
        lMeet.Visible = True
        tAR.Visible = True
        cOp.Visible = False
        bdelete.Visible = False
        sendemail.Visible = False
        uCate.Visible = False
        ToolStripSeparator5.Visible = False
        Me.Text = "[" & lgmeet.Text & "] - iContacts"
        bMeet.Text = "Meetings" & " (" & lMeet.Items.Count & ")"
        SplitContainer1.Panel2Collapsed = True
        aup.Checked = False
    End Sub
    ''' <summary>
    ''' Makes the same visibility and checked-state changes as Meet, but leaves the separator,
    ''' window title, side panel and aup as they are.
    ''' </summary>
    Sub Meet2()
        bMeet.Font = New Font("Segoe UI", 9, FontStyle.Bold)
        bUser.Font = New Font("Segoe UI", 9, FontStyle.Regular)
        TabControl1.Enabled = False
        bMeet.Checked = True
        bUser.Checked = False
        lVeri.Visible = False
        lMeet.Visible = True
        tAR.Visible = True
        cOp.Visible = False
        bdelete.Visible = False
        sendemail.Visible = False
        uCate.Visible = False
        bMeet.Text = "Meetings" & " (" & lMeet.Items.Count & ")"
    End Sub
    ''' <summary>
    ''' Mirror of Meet for the users view: it shows the user controls and the side panel and titles
    ''' the window with TempCat. The button caption counts lVeri's items.
    ''' </summary>
    Sub lUser()
        bUser.Font = New Font("Segoe UI", 9, FontStyle.Bold)
        bMeet.Font = New Font("Segoe UI", 9, FontStyle.Regular)
        TabControl1.Enabled = True
        bMeet.Checked = False
        bUser.Checked = True
        lVeri.Visible = True
        lMeet.Visible = False
        tAR.Visible = False
        cOp.Visible = True
        bdelete.Visible = True
        sendemail.Visible = True
        uCate.Visible = True
        ToolStripSeparator5.Visible = True
        SplitContainer1.Panel2Collapsed = False
        aup.Checked = True
        Me.Text = TempCat & " - " & "iContacts"
        bUser.Text = "Users" & " (" & lVeri.Items.Count & ")"
    End Sub
    ''' <summary>
    ''' Lists the file names of the archive folder in tAR, one item per meeting-day file, without
    ''' path. GetFiles fails if the folder is absent, so Form1_Load creates the folder before
    ''' calling this.
    ''' </summary>
    Sub Arsiv()
        tAR.Items.Clear()
        Dim rName As String
        Dim fName As String
        Dim File As String = System.AppDomain.CurrentDomain.BaseDirectory & "archive"
        Dim Files() As String = System.IO.Directory.GetFiles(File)

        For Each fName In Files
            rName = Path.GetFileName(fName)

            Dim listViewItem As New ListViewItem
            listViewItem.Text = rName
            tAR.Items.Add(listViewItem)
        Next
    End Sub
    ''' <summary>
    ''' Lists every file in staticfiles as a category name in uCate, because each category is stored
    ''' as one file named after it.
    ''' </summary>
    Sub ArsivCat()
        uCate.Items.Clear()
        Dim rName As String
        Dim fName As String
        Dim File As String = System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles"
        Dim Files() As String = System.IO.Directory.GetFiles(File)

        For Each fName In Files
            rName = Path.GetFileName(fName)

            Dim listViewItem As New ListViewItem
            listViewItem.Text = rName
            uCate.Items.Add(listViewItem)
        Next
    End Sub
    ''' <summary>
    ''' Fills both category combo boxes with the same staticfiles names. acat's text becomes
    ''' "Friends" only if at least one file exists, and Form1_Load sets it again afterwards.
    ''' </summary>
    Sub ComboArsiv()
        acat.Items.Clear()
        cat.Items.Clear()
        Dim dirInfo As New DirectoryInfo(System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles")
        Dim fileInfo() As FileInfo = dirInfo.GetFiles()
        For Each fi As FileInfo In fileInfo
            acat.Items.Add(fi.Name)
            cat.Items.Add(fi.Name)
            acat.Text = "Friends"

        Next
    End Sub

    ''' <summary>
    ''' Recursively copies a folder tree. The destination is created only when its parent already
    ''' exists. With Overwrite False, files already present are skipped rather than raising an
    ''' error. A missing source throws DirectoryNotFoundException.
    ''' </summary>
    Sub CopyDirectory(ByVal SourcePath As String, ByVal DestPath As String, Optional ByVal Overwrite As Boolean = False)

        Dim SourceDir As New DirectoryInfo(SourcePath)
        Dim DestDir As New DirectoryInfo(DestPath)

        If SourceDir.Exists Then

            If Not DestDir.Parent.Exists Then
                Throw New DirectoryNotFoundException _
                  ("Destination directory does not exist: " + DestDir.Parent.FullName)
            End If

            If Not DestDir.Exists Then
                DestDir.Create()
            End If

            For Each File As FileInfo In SourceDir.GetFiles()

                If Overwrite Then
                    File.CopyTo(Path.Combine(DestDir.FullName, File.Name), True)
                Else
                    If Not System.IO.File.Exists(Path.Combine(DestDir.FullName, File.Name)) Then
                        File.CopyTo(Path.Combine(DestDir.FullName, File.Name), False)
                    End If
                End If
            Next

            ' Each subfolder is copied by the same method with the same Overwrite flag. Its
            ' destination parent is the folder just created, so the parent check passes at every
            ' depth.
            For Each SubDir As DirectoryInfo In SourceDir.GetDirectories()
                CopyDirectory(SubDir.FullName, Path.Combine _
                  (DestDir.FullName, SubDir.Name), Overwrite)
            Next

        Else
            Throw New DirectoryNotFoundException _
            ("Source directory does not exist: " + SourceDir.FullName)
        End If

    End Sub

    ''' <summary>
    ''' Under On Error Resume Next, a failing step is skipped and the next one still runs, so the
    ''' order matters. The folders are made before any read, and today's file is made before Arsiv
    ''' lists it. Settings load before anything that reads them, the old file is moved before the
    ''' category lists are built, and the defaults are seeded before DFLUsers opens Friends.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ToolTip1.SetToolTip(auser, "Enter the Username e.g ''Flying Dutchman''")
        ToolTip1.SetToolTip(aadress, "Enter the Users Place e.g ''Planet Earth''")
        ToolTip1.SetToolTip(aphone, "Enter the Phone Numbers e.g ''Home: 555-8-555, Work: 555-2-145''")
        ToolTip1.SetToolTip(aemail, "Enter the email e.g ''ilovekittys@kitty.us''")
        ToolTip1.SetToolTip(cat, "Select the Category.")
        If Directory.Exists(System.AppDomain.CurrentDomain.BaseDirectory & "archive") Then

        Else
            Dim iFolder As String = System.AppDomain.CurrentDomain.BaseDirectory & "archive"
            Directory.CreateDirectory(iFolder)
        End If
        If Directory.Exists(System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles") Then

        Else
            Dim iFolder As String = System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles"
            Directory.CreateDirectory(iFolder)
        End If
        ' Today's meeting file is named from the full month name, two-digit day, four-digit year
        ' and weekday name, so each calendar day gets its own file.
        Dim i As New System.IO.FileInfo(System.AppDomain.CurrentDomain.BaseDirectory & "archive\" & _
                        Date.Now.ToString("MMMMM\-dd\-yyyy\, dddd"))
        If i.Exists Then

        Else
            ' Creates today's file from whatever lbos holds at this point, so DFL below can open
            ' it.
            ArsivDosyaOlustur()
        End If
        Ayarlar()
        Arsiv()
        auser.Select()
        DFL()
        ' The meetings count is set only after DFL has filled lMeet from today's file.
        bMeet.Text = "Meetings" & " (" & lMeet.Items.Count & ")"
        MyBase.Text = "Friends" & " - " & "iContacts"
        CheckOldFile()
        StatikDosyalar()
        ArsivCat()
        ComboArsiv()
        DFLUsers()
        cat.Text = "Friends"
        acat.Text = "Friends"
        uCat.Text = "Users"
        AutoBackupInfo()
        ' These menu items were checked or unchecked by Ayarlar from stored settings.
        If EnableAutoUpdateToolStripMenuItem.Checked = True Then
            ParsingUsingXmlTextReader.COV()
        End If
        If iSettings.CheckBox1.Checked = True Then
            BackupKlasor()
        End If
        If EnableMeetingsInformerToolStripMenuItem.Checked = True Then
            ' The informer opens only when today's meeting list is not empty.
            If lMeet.Items.Count = 0 Then
            Else
                MetInformer.Show()
            End If

        End If
        ' Runs last so the counts reflect both loaded lists and the stored panel state is applied.
        Kontrol()

    End Sub
    ''' <summary>
    ''' Makes sure both backup target folders exist. Directory.CreateDirectory also builds any
    ''' missing parent folders.
    ''' </summary>
    Sub BackupKlasor()
        If Directory.Exists(iSettings.ABT1.Text) Then

        Else
            Directory.CreateDirectory(iSettings.ABT1.Text)
        End If
        If Directory.Exists(iSettings.ABT2.Text) Then

        Else
            Directory.CreateDirectory(iSettings.ABT2.Text)
        End If
    End Sub
    ''' <summary>
    ''' A legacy LData.dat in the base directory is moved into staticfiles under a new name, which
    ''' makes it a category file that ArsivCat and ComboArsiv later list.
    ''' </summary>
    Sub CheckOldFile()
        If System.IO.File.Exists(System.AppDomain.CurrentDomain.BaseDirectory & "LData.dat") = True Then
            Dim fiYeni As New FileInfo(System.AppDomain.CurrentDomain.BaseDirectory & "LData.dat")
            fiYeni.MoveTo(System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & "Users from old version")
            MsgBox("A old version users file ''LData.dat'' detected." & vbNewLine & vbNewLine & "File has been moved to Static Files directory. After, file added the ''Category'' list as name ''Users from old version''." & vbNewLine & vbNewLine & "Double click to load file.", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Creates or truncates today's archive file and writes lbos's items into it. The caller only
    ''' calls this when the file is absent.
    ''' </summary>
    Sub ArsivDosyaOlustur()
        On Error Resume Next
        Dim file As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "\archive\" & _
                      Date.Now.ToString("MMMMM\-dd\-yyyy\, dddd"), IO.FileMode.Create)
        BinFormatter.Serialize(file, New ArrayList(lbos.Items))
        file.Close()
    End Sub
    ''' <summary>
    ''' Seeds the four default categories (Family, Friends, Work, Other) with ListView1's current
    ''' items. An existing file is never replaced. After the first Else branch runs, On Error Resume
    ''' Next stays in force for the rest of the procedure.
    ''' </summary>
    Sub StatikDosyalar()

        Dim xFM As New System.IO.FileInfo(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles\" & "Family")
        If xFM.Exists Then
        Else
            On Error Resume Next
            Dim file As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles\" & _
                        "Family", IO.FileMode.Create)
            BinFormatter.Serialize(file, New ArrayList(ListView1.Items))
            file.Close()
        End If

        Dim xFRND As New System.IO.FileInfo(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles\" & "Friends")
        If xFRND.Exists Then
        Else
            On Error Resume Next
            Dim file As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles\" & _
                        "Friends", IO.FileMode.Create)
            BinFormatter.Serialize(file, New ArrayList(ListView1.Items))
            file.Close()

        End If

        Dim xWRK As New System.IO.FileInfo(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles\" & "Work")
        If xWRK.Exists Then
        Else
            On Error Resume Next
            Dim file As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles\" & _
                        "Work", IO.FileMode.Create)
            BinFormatter.Serialize(file, New ArrayList(ListView1.Items))
            file.Close()
        End If

        Dim xOT As New System.IO.FileInfo(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles\" & "Other")
        If xOT.Exists Then
        Else
            On Error Resume Next
            Dim file As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles\" & _
                        "Other", IO.FileMode.Create)
            BinFormatter.Serialize(file, New ArrayList(ListView1.Items))
            file.Close()
        End If

    End Sub
    ''' <summary>
    ''' Reads settings from the registry through GetSetting under the product name. When a key is
    ''' missing, the empty default cannot become a Boolean, so Resume Next skips that assignment and
    ''' the control keeps its designer state.
    ''' </summary>
    Sub Ayarlar()

        On Error Resume Next
        iSettings.CheckBox1.Checked = GetSetting(Application.ProductName, "AutoBackup", "Enable", "")
        iSettings.ABT1.Text = GetSetting(Application.ProductName, "AutoBackup", "ABT1", "")
        iSettings.ABT2.Text = GetSetting(Application.ProductName, "AutoBackup", "ABT2", "")
        iSettings.StoragePath.Text = GetSetting(Application.ProductName, "StoragePath", "StoragePath", "")
        EnableMeetingsInformerToolStripMenuItem.Checked = GetSetting(Application.ProductName, "Options", "MeetingsInformer", "")
        EnableAutoUpdateToolStripMenuItem.Checked = GetSetting(Application.ProductName, "Options", "AutoUpdate", "")
        ' Holds "True", "False" or an empty string, and Kontrol acts only on the first two.
        AUPanelStatus = GetSetting(Application.ProductName, "Options", "AUPanel", "")

    End Sub
    Sub AutoBackupInfo()
        If iSettings.CheckBox1.Checked = True Then
            ToolStripStatusLabel1.Text = "AutoBackup is enabled! Click to the modify settings."
        Else
            ToolStripStatusLabel1.Text = "AutoBackup is disabled. Click to the enable and modify settings."
        End If
    End Sub
    ''' <summary>
    ''' Refreshes both button counts and applies AUPanelStatus to the side panel. Any other value,
    ''' such as the empty one on first run, leaves the panel unchanged. The value is written back
    ''' under "iContacts", while Ayarlar reads under Application.ProductName.
    ''' </summary>
    Sub Kontrol()
        If lMeet.Items.Count = 0 Then
            bMeet.Text = "Meetings (0)"
        Else
            bMeet.Text = "Meetings" & " (" & lMeet.Items.Count & ")"
        End If

        If lVeri.Items.Count = 0 Then
            bUser.Text = "Users (0)"
        Else
            bUser.Text = "Users" & " (" & lVeri.Items.Count & ")"
        End If

        If AUPanelStatus = "True" Then
            SplitContainer1.Panel2Collapsed = False
            aup.Checked = True
            SaveSetting("iContacts", "Options", "AUPanel", "True")
        ElseIf AUPanelStatus = "False" Then
            SplitContainer1.Panel2Collapsed = True
            aup.Checked = False
            SaveSetting("iContacts", "Options", "AUPanel", "False")
        End If
    End Sub

    ''' <summary>
    ''' Opens the side panel if it is collapsed, shows the first tab and focuses the username box,
    ''' ready to add a user.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SplitContainer1.Panel2Collapsed = True Then
            SplitContainer1.Panel2Collapsed = False
        End If
        TabControl1.SelectedIndex = 0
        auser.Select()
    End Sub
    ''' <summary>
    ''' Returns True after saving lVeri to its category file and, when auto backup is on, replacing
    ''' the first backup folder with a fresh copy of staticfiles.
    ''' </summary>
    Function Kaydet() As Boolean
        On Error Resume Next
        ' If the category picked in cat differs from the selected item's fifth column, that item
        ' leaves this list before saving. With no selection the indexing fails and is skipped.
        ' Err.Clear below keeps that skipped error from counting as a failed save.
        If cat.Text = lVeri.SelectedItems(0).SubItems(4).Text Then

        Else
            lVeri.SelectedItems(0).Remove()
        End If

        ' The whole list overwrites the file of TempCat, the category last loaded into the list.
        ' BaseDirectory already ends with a separator, and Windows accepts the forward slash here.
        Err.Clear()
        Dim file As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles/" & TempCat, IO.FileMode.Create)
        BinFormatter.Serialize(file, New ArrayList(lVeri.Items))
        file.Close()
        ' A failed save is told and returns False, and the backup keeps its last good copy.
        If Err.Number <> 0 Then
            MsgBox("An error occured on the saving file " & System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & TempCat, MsgBoxStyle.Exclamation)
            Return False
        End If
        ' Settings are reread so the backup uses the stored path and flag, not edits in the
        ' settings form.
        Ayarlar()
        Dim si As String = iSettings.ABT1.Text
        ' The old backup folder is deleted first, so categories removed from staticfiles do not
        ' remain in the copy. Only ABT1 is refreshed here.
        If iSettings.CheckBox1.Checked = True Then
            If Directory.Exists(si) Then
                My.Computer.FileSystem.DeleteDirectory(si, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
            CopyDirectory(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles", iSettings.ABT1.Text)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Moves the selected user into another category. ListView1 holds that category's items: the
    ''' user is removed from lVeri, and a copy of ListView1's selected row is added to lVeri.
    ''' ListView1 is then written to the file named by acat and cleared. lVeri's own file is not
    ''' rewritten here.
    ''' </summary>
    Sub TasiVeSil()
        On Error Resume Next
        lVeri.SelectedItems(0).Remove()
        ' Copies the text and the four further columns (indices 1 to 4) of ListView1's selected
        ' row, so that row must have at least five columns.
        Dim lviItem0 As ListViewItem = lVeri.Items.Add(ListView1.SelectedItems(0).Text)
        lviItem0.SubItems.Add(ListView1.SelectedItems(0).SubItems(1).Text)
        lviItem0.SubItems.Add(ListView1.SelectedItems(0).SubItems(2).Text)
        lviItem0.SubItems.Add(ListView1.SelectedItems(0).SubItems(3).Text)
        lviItem0.SubItems.Add(ListView1.SelectedItems(0).SubItems(4).Text)

        On Error Resume Next
        Dim file As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles/" & acat.Text, IO.FileMode.Create)
        BinFormatter.Serialize(file, New ArrayList(ListView1.Items))
        file.Close()
        Ayarlar()
        ListView1.Items.Clear()


        Dim si As String = iSettings.ABT1.Text
        If iSettings.CheckBox1.Checked = True Then
            If Directory.Exists(si) Then
                My.Computer.FileSystem.DeleteDirectory(si, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
            CopyDirectory(System.AppDomain.CurrentDomain.BaseDirectory & "\staticfiles", iSettings.ABT1.Text)
        End If
    End Sub

    ''' <summary>
    ''' Appends the Friends category to lVeri without clearing it first, then records Friends as
    ''' TempCat and stores the item count. If the file cannot be opened, the list stays as it was
    ''' but TempCat is still set.
    ''' </summary>
    Sub DFLUsers()
        On Error Resume Next

        Dim thFile As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & "Friends", FileMode.Open)
        lVeri.Items.AddRange(BinFormatter.Deserialize(thFile).ToArray(GetType(ListViewItem)))
        thFile.Close()
        MyBase.Text = "Friends" & " - " & "iContacts"
        TempUserCount = lVeri.Items.Count
        TempCat = "Friends"
    End Sub


    ''' <summary>
    ''' Appends today's meetings to lMeet and puts today's file name in lgmeet, which Meet uses for
    ''' the window title.
    ''' </summary>
    Sub DFL()
        On Error Resume Next
        Dim file As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "archive\" & _
                      Date.Now.ToString("MMMMM\-dd\-yyyy\, dddd"), FileMode.Open)
        lMeet.Items.AddRange(BinFormatter.Deserialize(file).ToArray(GetType(ListViewItem)))
        file.Close()


        lgmeet.Text = Date.Now.ToString("MMMMM\-dd\-yyyy\, dddd")
    End Sub
    ''' <summary>
    ''' Same load as DFL, but clears lMeet first so repeated calls do not duplicate items, and
    ''' titles the window with the date name instead.
    ''' </summary>
    Sub DFL2()
        On Error Resume Next
        lMeet.Items.Clear()
        Dim file As New System.IO.FileStream(System.AppDomain.CurrentDomain.BaseDirectory & "archive\" & _
                      Date.Now.ToString("MMMMM\-dd\-yyyy\, dddd"), FileMode.Open)
        lMeet.Items.AddRange(BinFormatter.Deserialize(file).ToArray(GetType(ListViewItem)))
        file.Close()

        MyBase.Text = Date.Now.ToString("MMMMM\-dd\-yyyy\, dddd") & " - " & "iContacts"

    End Sub
    ''' <summary>
    ''' After confirmation, deletes the selected users one at a time, saving and refreshing the
    ''' counts after each removal.
    ''' </summary>
    Sub sil()
        On Error Resume Next
        Dim iResult As Integer = MsgBox("Are you sure want to delete selected item(s)?", MsgBoxStyle.YesNo, "Delete")
        If iResult = MsgBoxResult.Yes Then

            ' Counts down because removing an item shrinks SelectedItems: with three selected, i
            ' runs 2, 1, 0, and each index is still valid when used.
            For i As Integer = lVeri.SelectedItems.Count - 1 To 0 Step -1
                lVeri.SelectedItems(i).Remove()
                Kaydet()
                Kontrol()
            Next

        ElseIf iResult = MsgBoxResult.No Then

        End If
    End Sub
    Private Sub bdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bdelete.Click
        sil()
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sil()
    End Sub
    ''' <summary>
    ''' Emails the first selected user, whose address is in column index 2.
    ''' </summary>
    Private Sub sendemail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sendemail.Click
        If lVeri.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' In Visual Basic an empty string equals Nothing, so a blank email column also shows the
        ' prompt.
        If lVeri.SelectedItems(0).SubItems(2).Text = Nothing Then
            MsgBox("Please enter the mail field.", MsgBoxStyle.Information)
            Exit Sub
        Else : OpenEmail(lVeri.SelectedItems(0).SubItems(2).Text)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Builds a mailto URI and hands it to the shell's default mail handler. It returns False only
    ''' if Process.Start throws. Subject and body are appended as given. Example: ("x", "S", "B")
    ''' gives "mailto:x?subject=S&amp;body=B", and ("x", "", "B") gives "mailto:x?body=B".
    ''' </summary>
    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean

        Dim retval As Boolean = True
        Dim mailto As String = EmailAddress

        ' The prefix check ignores case, so an address that already starts with "MAILTO:" is not
        ' prefixed twice.
        If LCase(Strings.Left(mailto, 7)) <> "mailto:" Then
            mailto = "mailto:" & mailto
        End If

        If Subject <> "" Then
            mailto = mailto & "?subject=" & Subject
        End If

        If Body <> "" Then
            mailto = mailto & IIf(Subject = "", "?", "&") & "body=" & Body
        End If

        Try
            Process.Start(mailto)
        Catch
            retval = False
        End Try

        Return retval

    End Function
    ''' <summary>
    ''' Uses the address typed in the email box rather than the selected row, and does nothing when
    ''' the box is empty.
    ''' </summary>
    Private Sub SendEMailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If email.Text = "" Then
            Exit Sub
        Else : OpenEmail(email.Text)
            Exit Sub
        End If

    End Sub

End Class
