Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '###############################################
    '#############ARŞİV SİSTEMİ [0-Archive]#########
    '###############################################
    Private Sub tAR_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tAR.DoubleClick
        On Error Resume Next
        ' The archive file is looked up in the "archive" folder under the application's base
        ' directory, using the selected archive item's text as the file name.
        If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "archive\" & tAR.SelectedItems.Item(0).Text) Then
            lMeet.Items.Clear()
            Dim FS2 As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & tAR.SelectedItems.Item(0).Text, FileMode.Open)
            ' The deserialized object is late-bound and must expose ToArray(Type), as an ArrayList
            ' does. The call yields a ListViewItem array that replaces the meeting list's
            ' contents.
            lMeet.Items.AddRange(BinFormatter.Deserialize(FS2).ToArray(GetType(ListViewItem)))
            ' Because of On Error Resume Next, this Close still runs when Deserialize fails, so
            ' the stream is released. The list then stays empty.
            FS2.Close()
            Me.Text = "[" & tAR.SelectedItems.Item(0).Text & "] - iContacts"
        Else
            MsgBox("The file " & AppDomain.CurrentDomain.BaseDirectory & "archive\" & tAR.SelectedItems.Item(0).Text & " is not found.", MsgBoxStyle.Exclamation)
        End If
        ' The count label is refreshed on both branches. When the file is missing, it reports the
        ' unchanged current list, for example "Meetings (3)" if three meetings were already shown.
        bMeet.Text = "Meetings (" & lMeet.Items.Count & ")"
        ' Only the double-click path records the opened archive's name here. The menu-driven load
        ' below leaves lgmeet untouched.
        lgmeet.Text = tAR.SelectedItems.Item(0).Text
    End Sub
    '###############################################
    '#############ARŞİV SİSTEMİ [1-Archive]#########
    '###############################################
    Private Sub AboutİContactsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutİContactsToolStripMenuItem.Click
        Dialog1.Show()
    End Sub
    Private Sub lMeet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lMeet.SelectedIndexChanged
        On Error Resume Next
        ' Column index 1 of the selected meeting is copied into lTemp. While the selection is
        ' empty, Item(0) throws and the error is skipped, so lTemp keeps its previous text.
        lTemp.Text = lMeet.SelectedItems.Item(0).SubItems(1).Text
    End Sub

    Private Sub ContextMenuStrip2_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        On Error Resume Next
        ' An archive counts as selected only when the first selected item has non-empty text. With
        ' no selection, Item(0) throws and On Error Resume Next carries on.
        If tAR.SelectedItems.Item(0).Text = "" Then
            ContextMenuStrip2.Enabled = False
        Else
            ContextMenuStrip2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' This menu command loads an archive the same way the double-click does. The only difference
    ''' is that lgmeet is not updated.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        On Error Resume Next
        If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "archive\" & tAR.SelectedItems.Item(0).Text) Then
            lMeet.Items.Clear()
            Dim FS2 As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "archive\" & tAR.SelectedItems.Item(0).Text, FileMode.Open)
            lMeet.Items.AddRange(BinFormatter.Deserialize(FS2).ToArray(GetType(ListViewItem)))
            FS2.Close()
            Me.Text = "[" & tAR.SelectedItems.Item(0).Text & "] - iContacts"
        Else
            MsgBox("The file " & AppDomain.CurrentDomain.BaseDirectory & "archive\" & tAR.SelectedItems.Item(0).Text & " is not found.", MsgBoxStyle.Exclamation)
        End If
        bMeet.Text = "Meetings (" & lMeet.Items.Count & ")"

    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        ' MsgBox returns a MsgBoxResult, stored here as an Integer and compared against
        ' MsgBoxResult.Yes.
        Dim Result As Integer = MsgBox("Are you sure want to delete selected archive?", MsgBoxStyle.YesNo, "Delete Archive File")
        If Result = MsgBoxResult.Yes Then
            ' This handler has no On Error Resume Next, so an empty selection or a failing delete
            ' surfaces as an exception. File.Delete does not throw if the file is already absent.
            File.Delete(AppDomain.CurrentDomain.BaseDirectory & "archive\" & tAR.SelectedItems.Item(0).Text)
            ' The file is deleted first because its path is built from this item's text. Removing
            ' the item first would leave nothing to name the file.
            tAR.SelectedItems.Item(0).Remove()
            ' Arsiv and DFL2 run only after both the disk and the list reflect the deletion.
            Arsiv()
            DFL2()
        End If
    End Sub

    '###############################################
    '#############KATEGORİ SİLME - EDİTLEME [0]#####
    '###############################################

    Private Sub ContextMenuStrip3_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip3.Opening
        On Error Resume Next
        ' Delete Category is enabled only when the first selected category has non-empty text.
        If uCate.SelectedItems.Item(0).Text = "" Then
            DeleteCategoryToolStripMenuItem.Enabled = False
        Else
            DeleteCategoryToolStripMenuItem.Enabled = True
        End If

    End Sub
    '###############################################
    '#############KULLANICI SİLME - EDİTLEME [0]####
    '###############################################
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        On Error Resume Next
        ' OK, Edit and Delete are toggled together, all keyed on whether a meeting is selected.
        If lMeet.SelectedItems.Item(0).Text = "" Then
            OKToolStripMenuItem.Enabled = False
            EditToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem1.Enabled = False
        Else
            OKToolStripMenuItem.Enabled = True
            EditToolStripMenuItem.Enabled = True
            DeleteToolStripMenuItem1.Enabled = True
        End If
    End Sub


    '###############################################
    '#############KATEGORİ SİLME - EDİTLEME [1]#####
    '###############################################
    Dim TempCat As Object
    Private Sub uCate_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uCate.DoubleClick
        On Error Resume Next
        ' Each category is a file in the "staticfiles" folder under the base directory, named
        ' exactly as the category item's text.
        If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & uCate.SelectedItems.Item(0).Text) = True Then
            lVeri.Items.Clear()
            Dim fs As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & uCate.SelectedItems.Item(0).Text, FileMode.Open)
            ' The loaded category's ListViewItems replace the user list. They are read with the
            ' same late-bound ToArray(Type) pattern used for archives.
            lVeri.Items.AddRange(BinFormatter.Deserialize(fs).ToArray(GetType(ListViewItem)))
            fs.Close()
            Me.Text = uCate.SelectedItems.Item(0).Text & " - iContacts"
            bUser.Text = "Users (" & lVeri.Items.Count & ")"
            ' TempCat remembers which category is loaded, and TempUserCount records how many users
            ' it held at load time.
            TempCat = uCate.SelectedItems.Item(0).Text
            TempUserCount = lVeri.Items.Count
        Else
            MsgBox("The file " & AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & uCate.SelectedItems.Item(0).Text & " is not found.", MsgBoxStyle.Exclamation)
        End If
        ' acat is set even when the category file is missing, so it can name a category whose
        ' users were not loaded.
        acat.Text = uCate.SelectedItems.Item(0).Text
    End Sub
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        Form2.Show()
    End Sub

    Private Sub uCate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uCate.SelectedIndexChanged

    End Sub

    Private Sub DeleteCategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteCategoryToolStripMenuItem.Click
        On Error Resume Next
        Dim Cat1 As String = uCate.SelectedItems.Item(0).Text
        ' The four built-in categories (Family, Friends, Work, Other) are refused with an
        ' explanation. Any other name goes to a confirmation prompt.
        Select Case Cat1
            Case "Family"
                MsgBox("Cannot delete the this category." & vbNewLine & vbNewLine & "Because the Family category is a main category.", MsgBoxStyle.Information)
            Case "Friends"
                MsgBox("Cannot delete the this category." & vbNewLine & vbNewLine & "Because the Friends category is a main category.", MsgBoxStyle.Information)
            Case "Work"
                MsgBox("Cannot delete the this category." & vbNewLine & vbNewLine & "Because the Work category is a main category.", MsgBoxStyle.Information)
            Case "Other"
                MsgBox("Cannot delete the this category." & vbNewLine & vbNewLine & "Because the Other category is a main category.", MsgBoxStyle.Information)
            Case Else
                Dim Result As Integer = MsgBox("Are you sure want to delete " & Cat1 & " category?", MsgBoxStyle.YesNo, "Delete the Category")
                If Result = MsgBoxResult.Yes Then
                    ' KategoriBecer acts on the current selection, so the category must still be
                    ' selected when it runs.
                    KategoriBecer()
                End If
        End Select

    End Sub
    Public Sub KategoriBecer()
        On Error Resume Next
        ' Kill removes the category file. It runs before the item is removed because the path is
        ' built from the selected item's text.
        Kill(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\" & uCate.SelectedItems.Item(0).Text)
        lVeri.Items.Clear()
        uCate.SelectedItems.Item(0).Remove()
        ' After deletion, the view falls back to the Friends category, which the delete menu
        ' refuses to remove. If that file cannot be opened, the errors are skipped and the user
        ' list stays empty.
        Dim Friends As New FileStream(AppDomain.CurrentDomain.BaseDirectory & "staticfiles\Friends", FileMode.Open)
        lVeri.Items.AddRange(BinFormatter.Deserialize(Friends).ToArray(GetType(ListViewItem)))
        Friends.Close()
        Me.Text = "Friends - iContacts"
        bUser.Text = "Users (" & lVeri.Items.Count & ")"
        ' The category-tracking state and the acat label are pointed at Friends to match what is
        ' now displayed.
        TempCat = "Friends"
        acat.Text = "Friends"
        ' The three refresh routines run last, after the category file and its list item are gone.
        Arsiv()
        ArsivCat()
        ComboArsiv()
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ' The settings form is shown before Auto is called on it. The menu handler below does the
        ' same.
        iSettings.Show()
        iSettings.Auto()
    End Sub

    Private Sub AutoBackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoBackupToolStripMenuItem.Click
        iSettings.Show()
        iSettings.Auto()
    End Sub

    Private Sub İContactsUpdaterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İContactsUpdaterToolStripMenuItem.Click
        UpdaterForm.Show()
    End Sub

    Private Sub EnableMeetingsInformerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableMeetingsInformerToolStripMenuItem.Click
        ' Both branches write the current Checked state, so the stored "MeetingsInformer" option
        ' always mirrors the menu item. SaveSetting keeps it under the application's per-user
        ' registry settings.
        If EnableMeetingsInformerToolStripMenuItem.Checked = True Then
            SaveSetting("iContacts", "Options", "MeetingsInformer", EnableMeetingsInformerToolStripMenuItem.Checked)
        ElseIf EnableMeetingsInformerToolStripMenuItem.Checked = False Then
            SaveSetting("iContacts", "Options", "MeetingsInformer", EnableMeetingsInformerToolStripMenuItem.Checked)
        End If
    End Sub


    Private Sub TabPage1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Enter
        ' Entering the first tab makes the Enter key press Button2 and resets the search box to
        ' its placeholder text.
        Me.AcceptButton = Button2
        uSearch.Text = "Search..."
    End Sub

    Private Sub TabPage2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Enter
        ' Entering the second tab rebinds the Enter key to Button1, with the same search-box
        ' reset.
        Me.AcceptButton = Button1
        uSearch.Text = "Search..."
    End Sub

    Private Sub DatabaseInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseInfoToolStripMenuItem.Click
        DBInfo.Show()
    End Sub

    Private Sub UpdateHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateHistoryToolStripMenuItem.Click
        UpdateHistory.Show()
    End Sub

    Private Sub EnableAutoUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableAutoUpdateToolStripMenuItem.Click
        If EnableAutoUpdateToolStripMenuItem.Checked = True Then
            ' As with the informer option, "AutoUpdate" is saved as whatever Checked currently is,
            ' on either branch.
            SaveSetting("iContacts", "Options", "AutoUpdate", EnableAutoUpdateToolStripMenuItem.Checked)
        ElseIf EnableAutoUpdateToolStripMenuItem.Checked = False Then
            SaveSetting("iContacts", "Options", "AutoUpdate", EnableAutoUpdateToolStripMenuItem.Checked)
        End If
    End Sub

    Private Sub AboutLanrazoPeldatiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutLanrazoPeldatiaToolStripMenuItem.Click
        ' Each of these menu items hands a web address to Process.Start, which opens it in the
        ' system's default browser.
        Process.Start("http://links.example/author")
    End Sub

    Private Sub RalrenexInteractiveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RalrenexInteractiveToolStripMenuItem.Click
        Process.Start("http://www.studio.example")
    End Sub

    Private Sub Prirorel8atDeviantARTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prirorel8atDeviantARTToolStripMenuItem.Click
        Process.Start("http://gallery.example/")
    End Sub

    Private Sub EvotikatTwitterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvotikatTwitterToolStripMenuItem.Click
        Process.Start("http://www.twitter.com/exampleuser")
    End Sub

    Private Sub SendFeedbackToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendFeedbackToolStripMenuItem1.Click
        Process.Start("http://www.studio.example/icontacts/feedback")
    End Sub
End Class
