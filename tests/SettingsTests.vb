Imports Forms = iContacts.My.MyProject

<Collection("App")>
Public Class SettingsTests
    ''' <summary>
    ''' Opens iSettings, sets the backup flag, the two backup folders under Home and Home as the
    ''' storage path. Button1 then stores them and hides the form.
    ''' </summary>
    Private Shared Function Settings(ByVal f As iContacts.Form1, ByVal backup As Boolean) As iContacts.iSettings
        f.HelpToolStripMenuItem1.PerformClick()
        Dim s = Forms.Forms.iSettings
        s.CheckBox1.Checked = backup
        s.ABT1.Text = Home & "backup/users"
        s.ABT2.Text = Home & "backup/meetings"
        s.StoragePath.Text = Home
        s.Button1.PerformClick()
        Return s
    End Function

    <Fact>
    Public Sub SavedSettingsLast()
        Dim f = Fresh()
        Assert.StartsWith("AutoBackup is disabled.", f.ToolStripStatusLabel1.Text)
        f.HelpToolStripMenuItem1.PerformClick()
        ' Opening settings disables Form1, and saving re-enables it and updates the status text.
        Assert.False(f.Enabled)
        Dim s = Settings(f, True)
        Assert.False(s.Visible)
        Assert.True(f.Enabled)
        Assert.StartsWith("AutoBackup is enabled!", f.ToolStripStatusLabel1.Text)
        ' Saving with backup on creates both backup folders.
        Assert.True(Directory.Exists(Home & "backup/users") And Directory.Exists(Home & "backup/meetings"))
        f = Restart()
        Assert.StartsWith("AutoBackup is enabled!", f.ToolStripStatusLabel1.Text)
        ' After a restart the status still reads enabled. The AutoBackup item shows the same
        ' hidden instance with CheckBox1 focused and the stored values read back.
        f.AutoBackupToolStripMenuItem.PerformClick()
        s = Forms.Forms.iSettings
        Assert.True(s.Visible)
        Assert.Same(s.CheckBox1, s.ActiveControl)
        Assert.True(s.CheckBox1.Checked)
        Assert.Equal(Home & "backup/users", s.ABT1.Text)
        Assert.Equal(Home & "backup/meetings", s.ABT2.Text)
        Assert.Equal(Home, s.StoragePath.Text)
    End Sub

    <Fact>
    Public Sub CancelDropsTheChanges()
        Dim f = Fresh()
        f.HelpToolStripMenuItem1.PerformClick()
        Dim s = Forms.Forms.iSettings
        s.CheckBox1.Checked = True
        s.ABT1.Text = "/elsewhere"
        ' Button2 closes, which hides the form and reads the stored values again. On a fresh start
        ' there are none, so the box is unchecked and ABT1 is empty.
        s.Button2.PerformClick()
        Assert.True(f.Enabled)
        Assert.False(s.CheckBox1.Checked)
        Assert.Equal("", s.ABT1.Text)
        Assert.StartsWith("AutoBackup is disabled.", f.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub BackupOnCopiesUsersAndMeetings()
        Dim f = Fresh()
        Settings(f, True)
        AddUser(f, "Ann", "Friends")
        AddMeeting(f, Date.Now)
        AddMeeting(f, Date.Now)
        ' Each save copies the whole category file or day file to the matching backup, so each
        ' backup equals its source.
        Assert.Single(Rows("backup/users/Friends"))
        Assert.Equal(Rows("staticfiles/Friends"), Rows("backup/users/Friends"))
        Assert.Equal(Rows("archive/" & Today), Rows("backup/meetings/" & Today))
        Assert.Equal(2, Rows("archive/" & Today).Count)
        ' A deleted meeting leaves the meetings backup too.
        SelectRow(f.lMeet, 0)
        Answer(DialogResult.Yes, Sub() f.DeleteToolStripMenuItem1.PerformClick())
        Assert.Single(Rows("archive/" & Today))
        Assert.Equal(Rows("archive/" & Today), Rows("backup/meetings/" & Today))
        ' A contact moved to another category is in that category's backup.
        f.bUser.PerformClick()
        SelectRow(f.lVeri, 0)
        f.cat.Text = "Family"
        f.Button1.PerformClick()
        ' The move writes Family, and its backup is copied to match it.
        Assert.Equal(Rows("staticfiles/Family"), Rows("backup/users/Family"))
        ' A save that fails, the file being held by another program, is told, and the backup
        ' keeps its last good copy.
        f.TabControl1.SelectedIndex = 0
        ' Holding the file with FileShare.None makes the program's write fail. Answer collects the
        ' error text, and the Family backup still holds only Ann.
        Using held As New FileStream(Home & "staticfiles/Family", FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Assert.StartsWith("An error occured on the saving file", Answer(DialogResult.OK, Sub() AddUser(f, "Bea", "Family")))
        End Using
        Assert.Equal({"Ann"}, Rows("backup/users/Family").Select(Function(r) r.Split("|"c)(0)))
    End Sub

    <Fact>
    Public Sub BackupOffCopiesNothing()
        Dim f = Fresh()
        Settings(f, False)
        ' The meetings backup folder is made by hand so GetFiles can run. With backup off, nothing
        ' lands there and backup/users is never created.
        Directory.CreateDirectory(Home & "backup/meetings")
        AddUser(f, "Ann", "Friends")
        AddMeeting(f, Date.Now)
        Assert.False(Directory.Exists(Home & "backup/users"))
        Assert.Empty(Directory.GetFiles(Home & "backup/meetings"))
    End Sub
End Class
