' Handles the contact list lVeri and the meeting list lMeet: copying cells to the clipboard,
' editing and adding contacts, moving a contact between categories, marking and deleting meetings,
' and searching. Each list is saved by serializing an ArrayList of its ListViewItems with
' BinFormatter. Contacts are kept as one file per category under staticfiles, and meetings as one
' file per day under archive. When iSettings.CheckBox1 is ticked, the folder is then copied to a
' backup path. Search state is shared in matchingList, currentIndex and lastSearch: SUser or SMeet
' reset it, FindInList fills it and HighLightInList walks it.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scans every row and every sub-item, including the row's own text as sub-item 0. It returns
    ''' the first cell whose text equals the argument exactly, or Nothing when no cell matches or
    ''' the list is empty.
    ''' </summary>
    Private Function Find(ByVal lv As ListView, ByVal text As String) As ListViewItem.ListViewSubItem
        For Each lvi As ListViewItem In lv.Items
            For Each lvsi As ListViewItem.ListViewSubItem In lvi.SubItems
                If lvsi.Text = text Then
                    Return lvsi
                End If
            Next
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Collects every matching row into matchingList by calling ListView.FindItemWithText, with
    ''' sub-items included, again and again from just past the last hit. Example: with five rows and
    ''' hits at 1 and 3, the search from 0 finds 1, from 2 finds 3, and from 4 finds nothing, which
    ''' ends the loop. An empty list skips the loop, because -1 is not below -1. Callers ignore the
    ''' Boolean result and read matchingList.
    ''' </summary>
    Public Function FindInList(ByVal ListName As ListView, ByVal SearchText As String) As Boolean
        Dim index As Integer = -1
        Dim item As ListViewItem = Nothing

        ' The loop also stops once a hit lands on the last row, since no later row is left to
        ' search.
        While index < ListName.Items.Count - 1
            item = ListName.FindItemWithText(SearchText, True, index + 1)

            If item IsNot Nothing Then
                matchingList.Add(item)
                index = item.Index
            Else
                Return False
            End If
        End While
    End Function
    ''' <summary>
    ''' Moves the selection to matchingList(currentIndex) and advances the index with wrap-around,
    ''' so repeated calls cycle through the hits. Example: with three hits and currentIndex 2, the
    ''' third hit is selected and currentIndex becomes 3 Mod 3 = 0. With no hits the indexing raises
    ''' an error, which the On Error Resume Next in SUser and SMeet skips.
    ''' </summary>
    Public Function HighLightInList(ByVal ListName As ListView) As Boolean
        If ListName.SelectedItems.Count > 0 Then
            ListName.SelectedItems(0).Selected = False
        End If

        ' For lVeri, selecting a row raises lVeri_ItemSelectionChanged, which loads that contact
        ' into the edit fields.
        matchingList(currentIndex).Selected = True
        currentIndex = (currentIndex + 1) Mod matchingList.Count

        ListName.Focus()


    End Function
    ''' <summary>
    ''' Flips whether Panel2 of SplitContainer1 is collapsed.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.SplitContainer1.Panel2Collapsed = False Then
            Me.SplitContainer1.Panel2Collapsed = True
        Else
            Me.SplitContainer1.Panel2Collapsed = False
        End If
    End Sub


    Private Sub UsernameToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsernameToolStripMenuItem.Click
        ' With no selected row, SelectedItems(0) raises an error and SetText is skipped.
        ' Clipboard.SetText also rejects an empty string, so an empty cell leaves the clipboard
        ' unchanged.
        On Error Resume Next
        Clipboard.SetText(lVeri.SelectedItems(0).Text)
    End Sub

    Private Sub cOp_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error Resume Next
        ' Copies the contact name, the same as UsernameToolStripMenuItem_Click.
        Clipboard.SetText(lVeri.SelectedItems(0).Text)
    End Sub

    Private Sub AdressToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdressToolStripMenuItem.Click
        On Error Resume Next
        ' Column 3 of a contact row holds the address.
        Clipboard.SetText(lVeri.SelectedItems(0).SubItems(3).Text)
    End Sub

    Private Sub EMailToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EMailToolStripMenuItem.Click
        On Error Resume Next
        ' Column 2 of a contact row holds the email.
        Clipboard.SetText(lVeri.SelectedItems(0).SubItems(2).Text)
    End Sub

    Private Sub PhoneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhoneToolStripMenuItem.Click
        On Error Resume Next
        ' Column 1 of a contact row holds the phone.
        Clipboard.SetText(lVeri.SelectedItems(0).SubItems(1).Text)
    End Sub
    '---------------------------------------------------------------------------

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Saves the edit fields back to the selected contact. When the category box still equals
        ' the row's stored category, the row is changed in place and Kaydet saves it. Otherwise
        ' the contact is moved: the row is removed and the old category file rewritten, then the
        ' new category file is loaded, the contact appended and that file written.
        On Error Resume Next
        ' The comparison with Nothing is also true for an empty text box.
        If user.Text = Nothing Then
            MsgBox("Username is empty!", MsgBoxStyle.Critical)
        Else
            ' cat.Text was filled from column 4 when the row was selected, so an unchanged
            ' category takes the in-place path.
            If lVeri.SelectedItems(0).SubItems(4).Text = cat.Text Then
                lVeri.SelectedItems(0).Text = user.Text
                lVeri.SelectedItems(0).SubItems(1).Text = phone.Text
                lVeri.SelectedItems(0).SubItems(2).Text = email.Text
                lVeri.SelectedItems(0).SubItems(3).Text = adress.Text
                lVeri.SelectedItems(0).SubItems(4).Text = cat.Text
                Kaydet()
            Else
                On Error Resume Next
                'total 5
                Dim utmp As String
                Dim ptmp As String
                Dim etmp As String
                Dim atmp As String
                Dim ctmp As String

                Dim oldcat As String

                ' The five values are copied before the row is removed and the list reloaded, and
                ' the new row is built only from these copies.
                utmp = user.Text
                ptmp = phone.Text
                etmp = email.Text
                atmp = adress.Text
                ctmp = cat.Text

                ' The old category is read before Remove, because afterwards there is no selected
                ' row to read it from.
                oldcat = lVeri.SelectedItems(0).SubItems(4).Text

                lVeri.SelectedItems(0).Remove()

                ' FileMode.Create truncates the old category's file, which then holds the list
                ' without the moved contact.
                Dim filestt As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & oldcat, FileMode.Create)

                ' The ArrayList copies the ListViewItemCollection, so BinFormatter is given a
                ' plain collection whose elements are the ListViewItems.
                BinFormatter.Serialize(filestt, New ArrayList(lVeri.Items))

                filestt.Close()
                ' Err has not been cleared since the handler began, so this check reports any
                ' error raised from the start, not only the write. On error, the handler stops
                ' before the new category is touched.
                If Err.Number <> 0 Then
                    MsgBox("An error occured on the saving file " & AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & oldcat, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                'backup
                Dim bfolder As String = iSettings.ABT1.Text

                ' The whole ABT1 folder is deleted and then refilled from staticfiles.
                If iSettings.CheckBox1.Checked = True Then

                    If Directory.Exists(bfolder) Then
                        Directory.Delete(bfolder, True)
                    End If
                    CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "\staticfiles", iSettings.ABT1.Text, False)
                End If
                '---------------------------------------------
                lVeri.Items.Clear()

                ' The list was cleared just before, so after the load it holds only the target
                ' category's rows. FileMode.Open requires that category's file to exist already.
                Dim fileins As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & cat.Text, FileMode.Open)

                ' Deserialize returns Object. The late-bound ToArray(GetType(ListViewItem)) relies
                ' on getting back the ArrayList written by the Serialize calls, and turns it into
                ' a ListViewItem array for AddRange.
                lVeri.Items.AddRange(BinFormatter.Deserialize(fileins).ToArray(GetType(ListViewItem)))

                fileins.Close()

                Dim lvi As ListViewItem
                ' After the name, the sub-items are added in the fixed column order phone, email,
                ' address, category.
                lvi = lVeri.Items.Add(utmp)
                lvi.SubItems.Add(ptmp)
                lvi.SubItems.Add(etmp)
                lvi.SubItems.Add(atmp)
                lvi.SubItems.Add(ctmp)


                ' Clearing Err here limits the check below to the new category's write and the
                ' label updates.
                Err.Clear()
                Dim filest As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles/" & cat.Text, FileMode.Create)

                BinFormatter.Serialize(filest, New ArrayList(lVeri.Items))

                filest.Close()

                ' The title and the Users count now describe the target category. TempCat records
                ' it as the category shown, which Button2_Click compares against.
                Me.Text = ctmp & " - " & "iContacts"
                bUser.Text = "Users" & " (" & lVeri.Items.Count & ")"
                TempCat = ctmp
                If Err.Number <> 0 Then
                    MsgBox("An error occured on the saving file " & AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & cat.Text, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If


                'backupfolder
                Dim bfolderuser As String = iSettings.ABT1.Text & "\" & "Copy content to staticfiles"

                If iSettings.CheckBox1.Checked = True Then

                    ' Only this subfolder is removed before the copy. Other content under ABT1 is
                    ' kept, and the category files there are overwritten with the current ones.
                    If Directory.Exists(bfolderuser) Then
                        Directory.Delete(bfolderuser, True)
                    End If
                    CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "\staticfiles", iSettings.ABT1.Text, True)
                End If
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Adds the contact typed in the add fields auser, aphone, aemail, aadress and acat. If
        ' acat names the category already shown in TempCat, UzerineYaz appends to it; otherwise
        ' DigerKategoriyeEkle switches to that category first.
        On Error Resume Next


        If auser.Text = Nothing Then
            MsgBox("Username are empty!", MsgBoxStyle.Critical)
        Else
            If TempCat = acat.Text Then
                UzerineYaz()
            Else
                DigerKategoriyeEkle()
            End If
        End If
        ' The new row is appended at the end, so the last row is scrolled into view. The Count
        ' check avoids indexing an empty list.
        If lVeri.Items.Count > 0 Then
            lVeri.Items(lVeri.Items.Count - 1).EnsureVisible()
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected lVeri row and rewrites the file named by column 4 of ListView1's
    ''' selected row with what remains. It then loads acat's file, appends the new contact from the
    ''' add fields and calls Kaydet. A False result from Kaydet skips the refresh of the ABT1
    ''' backup.
    ''' </summary>
    Public Sub DigerKategoriyeEkle()

        On Error Resume Next
        Dim utmp As String
        Dim ptmp As String
        Dim etmp As String
        Dim atmp As String
        Dim ctmp As String

        ' The add fields are copied before any change to the list, as in Button1_Click.
        utmp = auser.Text
        ptmp = aphone.Text
        etmp = aemail.Text
        atmp = aadress.Text
        ctmp = acat.Text

        lVeri.SelectedItems(0).Remove()

        ' The file name comes from ListView1, not lVeri, and FileMode.Create replaces that file's
        ' content.
        Dim filestt As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & ListView1.SelectedItems(0).SubItems(4).Text, FileMode.Create)

        BinFormatter.Serialize(filestt, New ArrayList(lVeri.Items))

        filestt.Close()


        lVeri.Items.Clear()

        ' FileMode.Open requires acat's file to exist already.
        Dim fileins As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & ctmp, FileMode.Open)

        lVeri.Items.AddRange(BinFormatter.Deserialize(fileins).ToArray(GetType(ListViewItem)))

        fileins.Close()

        Dim lvi As ListViewItem
        lvi = lVeri.Items.Add(utmp)
        lvi.SubItems.Add(ptmp)
        lvi.SubItems.Add(etmp)
        lvi.SubItems.Add(atmp)
        lvi.SubItems.Add(ctmp)

        Me.Text = ctmp & " - " & "iContacts"
        bUser.Text = "Users" & " (" & lVeri.Items.Count & ")"

        ' TempCat is updated so a later add to the same category takes the UzerineYaz path.
        TempCat = ctmp

        ' The new category's file is not written here; that is left to Kaydet. A failed save
        ' leaves the backup as it was.
        If Kaydet() = False Then Exit Sub

        'backup
        If iSettings.CheckBox1.Checked = True Then
            Dim bfolderu As String = iSettings.ABT1.Text

            If Directory.Exists(bfolderu) Then
                Directory.Delete(bfolderu, True)
            End If
            CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "\staticfiles", iSettings.ABT1.Text, False)
        End If
    End Sub
    ''' <summary>
    ''' Appends the contact from the add fields to the category already shown. The list is reloaded
    ''' from acat's file, so the view is replaced by the file's content before the new row goes at
    ''' the end. Kaydet then saves, and the ABT1 backup is refreshed.
    ''' </summary>
    Public Sub UzerineYaz()
        On Error Resume Next

        lVeri.Items.Clear()

        Dim fileins As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & acat.Text, FileMode.Open)

        lVeri.Items.AddRange(BinFormatter.Deserialize(fileins).ToArray(GetType(ListViewItem)))

        fileins.Close()

        Dim lvi As ListViewItem
        lvi = lVeri.Items.Add(auser.Text)
        lvi.SubItems.Add(aphone.Text)
        lvi.SubItems.Add(aemail.Text)
        lvi.SubItems.Add(aadress.Text)
        lvi.SubItems.Add(acat.Text)

        ' The title and the Users count reflect the category and the row just added.
        Me.Text = acat.Text & " - " & "iContacts"
        bUser.Text = "Users" & " (" & lVeri.Items.Count & ")"

        If Kaydet() = False Then Exit Sub

        ' Reached only when Kaydet did not return False.
        If iSettings.CheckBox1.Checked = True Then
            Dim bfolderu As String = iSettings.ABT1.Text

            If Directory.Exists(bfolderu) Then
                Directory.Delete(bfolderu, True)
            End If
            CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "\staticfiles", iSettings.ABT1.Text, False)
        End If


    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dialog1.Show()
    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    ''' <summary>
    ''' Column 3 of each list takes the width left after the fixed columns. Example: a form 1000
    ''' pixels wide gives lVeri column 3 a width of 171 and lMeet column 3 a width of 191.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.lVeri.Columns.Item(3).Width = Me.Width - 829
        Me.lMeet.Columns.Item(3).Width = Me.Width - 809

    End Sub
    ''' <summary>
    ''' Opens the panel if it is collapsed, shows tab 0 and puts the cursor in auser, ready for a
    ''' new contact.
    ''' </summary>
    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.SplitContainer1.Panel2Collapsed = True Then
            Me.SplitContainer1.Panel2Collapsed = False
        End If

        Me.TabControl1.SelectedIndex = 0
        auser.Select()
    End Sub

    ''' <summary>
    ''' Add_Meeting is shown modeless while Form1 is disabled, and Form1 stays disabled until other
    ''' code sets Enabled back.
    ''' </summary>
    Private Sub MeetingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add_Meeting.Show()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes the selected meetings after a Yes. The loop runs backwards because each Remove
    ''' shrinks SelectedItems: with three selected, removing index 2 leaves indexes 0 and 1 valid.
    ''' Kontrol and the backup run once for each removed meeting. The backup refreshes ABT2 only
    ''' when that folder already exists, by deleting it, recreating it and refilling it from
    ''' archive.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem1.Click
        On Error Resume Next
        Dim dela As Integer
        Dim i As Integer

        dela = MsgBox("Are you sure want to delete selected meeting(s)?", MsgBoxStyle.YesNo, "Delete")
        If dela = MsgBoxResult.Yes Then
            For i = lMeet.SelectedItems.Count - 1 To 0 Step -1
                lMeet.SelectedItems(i).Remove()
                Kontrol()
                If iSettings.CheckBox1.Checked = True Then

                    If Directory.Exists(iSettings.ABT2.Text) Then
                        Directory.Delete(iSettings.ABT2.Text, True)
                        Directory.CreateDirectory(iSettings.ABT2.Text)
                        CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "archive", iSettings.ABT2.Text, False)
                    End If
                End If
            Next
            ' Errors from the deletions are cleared, so the message below reports only DelSave.
            Err.Clear()
            DelSave()
        End If
        ' A No leaves everything as it was. A failed save of the shown day's file is told.
        If Err.Number <> 0 Then
            MsgBox("An error occured on the saving file " & AppDomain.CurrentDomain.BaseDirectory & "archive\" & lTemp.Text & vbNewLine & Err.Description, MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Writes lMeet to the archive file named by lTemp.Text and refreshes the ABT2 backup. When
    ''' that day is not today and no meetings remain, it deletes the day's file and calls DFL and
    ''' Arsiv. There is no error handler here, so a failure is raised to the caller, where On Error
    ''' Resume Next records it in Err.
    ''' </summary>
    Sub DelSave()
        Dim fs As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & lTemp.Text, FileMode.Create)
        BinFormatter.Serialize(fs, New ArrayList(lMeet.Items))
        fs.Close()

        Dim bfolderm As String = iSettings.ABT2.Text

        If iSettings.CheckBox1.Checked = True Then

            If Directory.Exists(bfolderm) Then
                Directory.Delete(bfolderm, True)
            End If
            CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "archive", iSettings.ABT2.Text, False)
        End If

        ' The comparison matches only when lTemp.Text uses this same format: full month name,
        ' two-digit day, year and weekday name. The empty Then branch keeps today's file even when
        ' it is empty.
        If lTemp.Text = DateTime.Now.ToString("MMMMM\-dd\-yyyy\, dddd") Then

        Else
            If lMeet.Items.Count = 0 Then
                File.Delete(AppDomain.CurrentDomain.BaseDirectory & "archive\" & lTemp.Text)
                DFL()
                Arsiv()
                ' The count label and title are reset after the empty day's file is deleted, and
                ' the title then names today.
                bMeet.Text = "Meetings" & " (" & lMeet.Items.Count & ")"
                Me.Text = "[" & DateTime.Now.ToString("MMMMM\-dd\-yyyy\, dddd") & "]" & " - " & "iContacts"

            End If
        End If
    End Sub


    ''' <summary>
    ''' Marks each selected meeting as done: column 3 becomes OK and the row turns italic on a green
    ''' background. The whole lMeet is then written to the archive file named by column 1 of the
    ''' first selected row, the column EditToolStripMenuItem_Click loads into the date picker. The
    ''' write and backup repeat for every selected row. Without an error handler, a failed write is
    ''' raised out of the handler.
    ''' </summary>
    Private Sub OKToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKToolStripMenuItem.Click
        Dim i As Integer
        For i = lMeet.SelectedItems.Count - 1 To 0 Step -1
            'OK
            lMeet.SelectedItems.Item(i).SubItems(3).Text = "OK"
            lMeet.SelectedItems.Item(i).Font = New Font("Segoe UI", 9, FontStyle.Italic)
            lMeet.SelectedItems.Item(i).BackColor = Color.GreenYellow

            Dim newf As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & lMeet.SelectedItems.Item(0).SubItems(1).Text, FileMode.Create)
            BinFormatter.Serialize(newf, New ArrayList(lMeet.Items))
            newf.Close()

            If iSettings.CheckBox1.Checked = True Then
                Dim bfolderal As String = iSettings.ABT2.Text

                If Directory.Exists(bfolderal) Then
                    Directory.Delete(bfolderal, True)
                End If
                CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "archive", iSettings.ABT2.Text, False)
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Same as ToolStripSplitButton1_ButtonClick: opens the panel, switches to tab 0 and focuses
    ''' auser.
    ''' </summary>
    Private Sub UserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.SplitContainer1.Panel2Collapsed = True Then
            Me.SplitContainer1.Panel2Collapsed = False
        End If
        Me.TabControl1.SelectedIndex = 0
        auser.Select()
    End Sub

    Private Sub UsersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.SplitContainer1.Panel2Collapsed = True Then
            Me.SplitContainer1.Panel2Collapsed = False
        End If
        Me.TabControl1.SelectedIndex = 0
        auser.Select()

    End Sub

    Private Sub MeetingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add_Meeting.Show()
        Me.Enabled = False

    End Sub

    ''' <summary>
    ''' Moves focus to uCat, whose text picks Users or Meetings in uSearch_KeyUp.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        uCat.Focus()
    End Sub

    ''' <summary>
    ''' While bMeet has focus, the tab control and the contact actions are disabled. bUser_Enter and
    ''' bMeet_Leave re-enable only the tab control; the contact buttons come back in
    ''' lVeri_ItemSelectionChanged.
    ''' </summary>
    Private Sub bMeet_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.TabControl1.Enabled = False
        kapat()
    End Sub
    Private Sub bUser_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.TabControl1.Enabled = True
    End Sub

    Private Sub bMeet_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.TabControl1.Enabled = True

    End Sub
    Sub kapat()
        bdelete.Enabled = False
        sendemail.Enabled = False
        cOp.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens Dialog2 filled from the selected meeting: its text goes to TextBox1, column 1 goes to
    ''' both DateTimePicker1 and olddate so the dialog keeps the value as first loaded, and column 2
    ''' goes to DateTimePicker2. Form1 is disabled while the dialog is open.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Dialog2.Show()
        Dialog2.TextBox1.Text = lMeet.SelectedItems(0).Text
        Dialog2.DateTimePicker1.Text = lMeet.SelectedItems(0).SubItems(1).Text
        Dialog2.olddate.Text = lMeet.SelectedItems(0).SubItems(1).Text
        Dialog2.DateTimePicker2.Text = lMeet.SelectedItems(0).SubItems(2).Text
        Me.Enabled = False
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        iSettings.Show()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts Updater.exe from the program folder and then ends this program at once with End. When
    ''' the file is missing, it shows a message and opens a fixed web address in the default
    ''' browser.
    ''' </summary>
    Friend Sub UpdateToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "\Updater.exe") Then
            Shell(AppDomain.CurrentDomain.BaseDirectory & "Updater.exe" & "")
            gotoupdate()
            End
        Else
            MsgBox("Update application " & AppDomain.CurrentDomain.BaseDirectory & "Updater.exe" & " is not found." & vbNewLine & vbNewLine & "Please reinstall the updated version at www.ralrenex.net/icontacts", MsgBoxStyle.Critical)
            Process.Start("http://www.ralrenex.net/icontacts")
        End If

    End Sub

    Public Sub gotoupdate()

    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    ''' <summary>
    ''' Runs on every selection change, whether a row is selected or deselected, and always switches
    ''' to tab 1. A selected row with an empty name hides the edit fields and disables the contact
    ''' actions. Otherwise the fields are filled from columns 0 to 4, the actions are enabled, and
    ''' Button1 is captioned with the name between two pairs of apostrophes.
    ''' </summary>
    Private Sub lVeri_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lVeri.ItemSelectionChanged
        On Error Resume Next

        Me.TabControl1.SelectedIndex = 1
        If lVeri.SelectedItems(0).Text = Nothing Then
            user.Visible = False
            adress.Visible = False
            email.Visible = False
            phone.Visible = False
            cOp.Enabled = False
            Button1.Visible = False
            bdelete.Enabled = False
            sendemail.Enabled = False
            cOp.Text = ""
            p1.Visible = False
            p2.Visible = False
            p3.Visible = False
            p4.Visible = False
            cOp.Enabled = False
            Button1.Text = "Update"
            lUpdate.Visible = True
            PictureBox9.Visible = False
            cat.Visible = False
        Else
            cOp.Text = lVeri.SelectedItems(0).Text
            cOp.Text = lVeri.SelectedItems(0).Text
            cOp.Enabled = False
            p1.Visible = True
            p2.Visible = True
            p3.Visible = True
            p4.Visible = True
            lUpdate.Visible = False
            Button1.Visible = True
            user.Visible = True
            adress.Visible = True
            email.Visible = True
            phone.Visible = True
            bdelete.Enabled = True
            sendemail.Enabled = True
            Button1.Text = "Update the" & vbNewLine & "''" & lVeri.SelectedItems(0).Text & "''"
            user.Text = lVeri.SelectedItems(0).Text
            adress.Text = lVeri.SelectedItems(0).SubItems(3).Text
            email.Text = lVeri.SelectedItems(0).SubItems(2).Text
            phone.Text = lVeri.SelectedItems(0).SubItems(1).Text
            ' cat.Text carries the stored category, which Button1_Click later compares to choose
            ' between an in-place update and a move.
            cat.Text = lVeri.SelectedItems(0).SubItems(4).Text
            cOp.Enabled = True
            PictureBox9.Visible = True
            cat.Visible = True
            Me.TabControl1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Settings are not opened while no contacts are shown; otherwise iSettings opens and Form1 is
    ''' disabled.
    ''' </summary>
    Private Sub BackupDatabaseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lVeri.Items.Count = 0 Then
            MsgBox("Database is empty!", MsgBoxStyle.Critical)
        Else
            iSettings.Show()
            Me.Enabled = False
        End If
    End Sub

    Private Sub AddUpdatePanelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.SplitContainer1.Panel2Collapsed = True Then
            Me.SplitContainer1.Panel2Collapsed = False
        Else
            Me.SplitContainer1.Panel2Collapsed = True
        End If
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://bit.ly/2wykg")
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.ralrenex.net")

    End Sub
    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://prirorel.deviantart.com/")
    End Sub

    Private Sub bUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bUser.Click
        lUser()
    End Sub

    Private Sub bMeet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bMeet.Click
        Meet()
    End Sub

    Private Sub UserToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserToolStripMenuItem.Click
        lUser()
        Me.TabControl1.SelectedIndex = 0
    End Sub

    Private Sub MeetingToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeetingToolStripMenuItem.Click
        Me.Enabled = False
        Add_Meeting.Show()

    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        iSettings.Show()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Toggles the panel and saves the choice with SaveSetting as the text True or False. Checked
    ''' is flipped here by hand so it tracks the panel.
    ''' </summary>
    Private Sub aup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aup.Click
        If aup.Checked = True Then
            SplitContainer1.Panel2Collapsed = True
            aup.Checked = False
            SaveSetting("iContacts", "Options", "AUPanel", "False")
        ElseIf aup.Checked = False Then
            SplitContainer1.Panel2Collapsed = False
            aup.Checked = True
            SaveSetting("iContacts", "Options", "AUPanel", "True")
        End If
    End Sub

    ''' <summary>
    ''' Enter starts a search unless the box still shows the Search... placeholder. uCat's text
    ''' picks the list, and any other value does nothing.
    ''' </summary>
    Private Sub uSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uSearch.KeyUp
        If uSearch.Text = "Search..." Then
            Exit Sub
        Else
            If e.KeyCode = Keys.Enter Then

                If uCat.Text = "Users" Then

                    SUser()
                ElseIf uCat.Text = "Meetings" Then

                    SMeet()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Searches lVeri. A new trimmed text resets currentIndex, empties matchingList and refills it.
    ''' Repeating the same text skips the search, so each Enter moves to the next hit: hits at rows
    ''' 2 and 5 select 2, then 5, then 2 again. lastSearch is shared with SMeet. The list is
    ''' searched with the untrimmed text, while the trimmed text is remembered and added to
    ''' uSearch's history on every Enter.
    ''' </summary>
    Sub SUser()
        On Error Resume Next
        If uSearch.Text = "Search..." Then

        Else
            lUser()
            Dim tmp As String
            tmp = uSearch.Text.Trim

            If tmp <> lastSearch Then
                lastSearch = tmp
                currentIndex = 0
                matchingList.Clear()

                FindInList(lVeri, uSearch.Text)

            End If

            HighLightInList(lVeri)

            uSearch.Items.Add(tmp)

        End If
        ' The panel is opened and aup checked even when the placeholder was showing.
        SplitContainer1.Panel2Collapsed = False
        aup.Checked = True
    End Sub
    ''' <summary>
    ''' Follows the same cycle as SUser, but over lMeet after calling Meet, and without opening the
    ''' panel.
    ''' </summary>
    Sub SMeet()
        On Error Resume Next
        If uSearch.Text = "Search..." Then
            Exit Sub
        Else
            Meet()
            Dim tmp As String
            tmp = uSearch.Text.Trim

            If tmp <> lastSearch Then
                lastSearch = tmp
                currentIndex = 0
                matchingList.Clear()

                FindInList(lMeet, uSearch.Text)

            End If

            HighLightInList(lMeet)

            uSearch.Items.Add(tmp)


        End If
    End Sub

    ''' <summary>
    ''' Clears the placeholder on click or focus, so typing starts in an empty box.
    ''' </summary>
    Private Sub uSearch_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles uSearch.Click, uSearch.Enter
        If uSearch.Text = "Search..." Then
            uSearch.Text = ""
        End If
    End Sub
End Class
