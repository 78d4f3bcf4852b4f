Imports System.ComponentModel
Imports Forms = iContacts.My.MyProject

<Collection("App")>
Public Class UpdateTests
    ''' <summary>
    ''' Read from the Form1 assembly, so the expected version follows whatever the build reports and
    ''' no test hard-codes a number.
    ''' </summary>
    Private Shared ReadOnly Version As String = GetType(iContacts.Form1).Assembly.GetName().Version.ToString

    ''' <summary>Has the served feed (tests/run.sh serves a copy of stubs/update-server) name the version, or serves none.</summary>
    Private Shared Sub Feed(ByVal curVer As String)
        Dim served = Environment.GetEnvironmentVariable("FEED_DIR") & "/icontacts/update/latest.xml"
        Dim stub = File.ReadAllText(Home & "../../../../stubs/update-server/icontacts/update/latest.xml")
        File.Delete(served)
        If curVer IsNot Nothing Then File.WriteAllText(served, stub.Replace("1.1.0.0", curVer))
    End Sub

    Private Shared Function Check(ByVal f As iContacts.Form1) As iContacts.UpdaterForm
        f.İContactsUpdaterToolStripMenuItem.PerformClick()
        ' Processes pending window messages so the work started by the click has run before the
        ' updater form is read.
        Application.DoEvents()
        Return Forms.Forms.UpdaterForm
    End Function

    <Fact>
    Public Sub AboutShowsTheVersion()
        Dim f = Fresh()
        f.AboutİContactsToolStripMenuItem.PerformClick()
        Assert.True(Forms.Forms.Dialog1.Visible)
        Assert.Equal(Version, Forms.Forms.Dialog1.tVer.Text)
    End Sub

    <Fact>
    Public Sub CheckSaysUpToDate()
        ' Serving the running version makes the check find nothing newer.
        Feed(Version)
        Dim u = Check(Fresh())
        Assert.Equal("Your version is up to date.", u.Label1.Text)
        Assert.Equal("Close", u.Button1.Text)
        Assert.False(u.LinkLabel1.Visible)
        u.Button1.PerformClick()
        Assert.True(u.IsDisposed)
    End Sub

    <Fact>
    Public Sub CheckFindsANewVersionAndRunsTheUpdateRoutine()
        ' A feed version above any real build forces the new-version branch.
        Feed("9.9.9.9")
        Dim u = Check(Fresh())
        Assert.Equal("A new version 9.9.9.9 is out!", u.Label1.Text)
        Assert.True(u.LinkLabel1.Visible)
        Assert.Equal("9.9.9.9", u.tver.Text)
        ' Without Updater.exe the routine says so and then opens the download page, which
        ' Process.Start cannot do under Mono.
        Dim said = Answer(DialogResult.OK, Sub() Assert.Throws(Of Win32Exception)(Sub() u.Button1.PerformClick()))
        Assert.Contains("Updater.exe is not found.", said)
    End Sub

    <Fact>
    Public Sub CheckWithTheServerDown()
        Feed(Nothing)
        Dim f = Fresh()
        ' The expected message ends with a line feed, so an exact match needs the trailing vbLf.
        Assert.Equal("Update server is down, please re-try later." & vbLf, Answer(DialogResult.OK, Sub() Check(f)))
        ' With no feed, the updater window must not be left open after the message.
        Assert.Empty(Application.OpenForms.OfType(Of iContacts.UpdaterForm))
    End Sub

    <Fact>
    Public Sub AutoUpdateTellsOfANewVersionAtStart()
        Feed(Version)
        ' The click turns auto-update on, and the following Restart shows the setting survives a
        ' restart while an up-to-date feed keeps the notice hidden.
        Fresh().EnableAutoUpdateToolStripMenuItem.PerformClick()
        Assert.True(Restart().EnableAutoUpdateToolStripMenuItem.Checked)
        Assert.False(Forms.Forms.UpdateInf.Visible)
        ' Only the feed changes before this restart, so the notice now appears because of the
        ' newer version.
        Feed("9.9.9.9")
        Restart()
        Dim i = Forms.Forms.UpdateInf
        Assert.True(i.Visible)
        ' Closing the notice with Button1 opens the updater, whose label names the served version.
        i.Button1.PerformClick()
        Application.DoEvents()
        Assert.True(i.IsDisposed)
        Assert.Equal("A new version 9.9.9.9 is out!", Forms.Forms.UpdaterForm.Label1.Text)
    End Sub

    <Fact>
    Public Sub UpdateHistoryShowsTheVersion()
        Fresh().UpdateHistoryToolStripMenuItem.PerformClick()
        Assert.Equal("iContacts " & Version, Forms.Forms.UpdateHistory.Label1.Text)
    End Sub

    <Fact>
    Public Sub DatabaseInfoCountsTheData()
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends")
        AddUser(f, "Bob", "Friends")
        AddUser(f, "Cid", "Work")
        ' Two meetings today and one tomorrow give two meeting days and three meetings in the
        ' label below.
        AddMeeting(f, Date.Now)
        AddMeeting(f, Date.Now)
        AddMeeting(f, Date.Now.AddDays(1))
        f.DatabaseInfoToolStripMenuItem.PerformClick()
        Dim d = Forms.Forms.DBInfo
        ' Rows are sorted before comparing because the order of the list is not checked, and empty
        ' categories still appear with 0.
        Assert.Equal({"Family 0", "Friends 2", "Other 0", "Work 1"}, d.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text).OrderBy(Function(r) r))
        Assert.Equal("Meeting days: 2    Meetings: 3", d.Label1.Text)
        Assert.Contains(Home & "archive", d.Label2.Text)
    End Sub
End Class
