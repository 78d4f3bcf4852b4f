Imports Forms = iContacts.My.MyProject

<Collection("App")>
Public Class MeetingTests
    ''' <summary>
    ''' The same format as Today: full month name, two-digit day, four-digit year and weekday name.
    ''' A day's archive file name, its tAR entry and the meeting title all use it.
    ''' </summary>
    Private Shared ReadOnly Tomorrow As String = Date.Now.AddDays(1).ToString("MMMMM\-dd\-yyyy\, dddd")

    ''' <summary>
    ''' Joins every cell of each row with "|", the same form as Rows, so a list can be compared with
    ''' its file.
    ''' </summary>
    Private Shared Function Cells(ByVal list As ListView) As IEnumerable(Of String)
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
    End Function

    ''' <summary>
    ''' A fresh start with only Ann in Friends, so AddMeeting, which picks Friends' first row, puts
    ''' Ann in each meeting.
    ''' </summary>
    Private Shared Function WithContact() As iContacts.Form1
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends")
        Return f
    End Function

    <Fact>
    Public Sub AddAMeetingOnANewDay()
        Dim f = WithContact()
        f.MeetingToolStripMenuItem.PerformClick()
        ' Opening the meeting dialog disables Form1 until the meeting is saved or the dialog is
        ' cancelled.
        Assert.False(f.Enabled)
        Assert.Contains("Friends", Forms.Forms.Add_Meeting.acat.Items.Cast(Of String))
        Dim a = AddMeeting(f, Date.Now.AddDays(1))
        Assert.True(a.IsDisposed)
        Assert.True(f.Enabled)
        Dim saved = Rows("archive/" & Tomorrow)
        ' The new day's file holds one row: Ann, then the date, with "Waiting" as the last cell.
        ' lMeet shows the same cells, and the day appears in tAR and in the title.
        Assert.StartsWith("Ann|" & Tomorrow & "|", saved.Single())
        Assert.EndsWith("|Waiting", saved(0))
        Assert.Equal(saved, Cells(f.lMeet))
        Assert.Equal("Meetings (1)", f.bMeet.Text)
        Assert.Contains(Tomorrow, f.tAR.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("[" & Tomorrow & "] - iContacts", f.Text)
        ' A meeting that cannot be saved, the archive folder being gone, is told to the user.
        Directory.Delete(Home & "archive", True)
        ' Answer dismisses the error box with OK, and its text is checked by its start.
        Assert.StartsWith("An error occured on the saving file", Answer(DialogResult.OK, Sub() AddMeeting(f, Date.Now.AddDays(2))))
    End Sub

    <Fact>
    Public Sub AddToADayThatHasMeetings()
        Dim f = WithContact()
        AddMeeting(f, Date.Now)
        AddMeeting(f, Date.Now)
        ' A second meeting on the same day is appended to that day's file instead of replacing it.
        Assert.Equal(2, Rows("archive/" & Today).Count)
        Assert.Equal(2, f.lMeet.Items.Count)
        Assert.Equal("Meetings (2)", f.bMeet.Text)
    End Sub

    <Fact>
    Public Sub AMeetingNeedsUsernamesAndCancelEnablesTheWindow()
        Dim f = WithContact()
        f.MeetingToolStripMenuItem.PerformClick()
        Dim a = Forms.Forms.Add_Meeting
        ' Today's file exists from the start as an empty list, which is why Rows can open it after
        ' the refusal.
        Assert.Equal("Usernames are empty!" & vbLf, Answer(DialogResult.OK, Sub() a.Button1.PerformClick()))
        Assert.Empty(Rows("archive/" & Today))
        ' Button2 cancels and re-enables Form1.
        a.Button2.PerformClick()
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub EditOnTheSameDayAndOnAnother()
        Dim f = WithContact()
        AddMeeting(f, Date.Now)
        AddMeeting(f, Date.Now)
        SelectRow(f.lMeet, 0)
        f.EditToolStripMenuItem.PerformClick()
        ' Dialog2 opens with the selected meeting's names and its day in olddate.
        Dim d = Forms.Forms.Dialog2
        Assert.Equal("Ann", d.TextBox1.Text)
        Assert.Equal(Today, d.olddate.Text)
        d.TextBox1.Text = "Ann, Bea"
        ' Saving on the same day changes the names of row 0 in place.
        d.Button1.PerformClick()
        Assert.Equal("Ann, Bea", Rows("archive/" & Today)(0).Split("|"c)(0))
        SelectRow(f.lMeet, 0)
        f.EditToolStripMenuItem.PerformClick()
        d = Forms.Forms.Dialog2
        d.DateTimePicker1.Value = Date.Now.AddDays(1)
        ' A new date moves the meeting: today's file drops from 2 rows to 1, and tomorrow's holds
        ' it.
        d.Button1.PerformClick()
        Assert.Equal(1, Rows("archive/" & Today).Count)
        ' The cut ends at the first bar at or after index 10. "Ann, Bea" is 8 characters, so the
        ' bar at index 8 is passed over and the cut falls after the date, leaving "Ann, Bea|" and
        ' the date.
        Assert.Equal({"Ann, Bea|" & Tomorrow}, Rows("archive/" & Tomorrow).Select(Function(r) r.Substring(0, r.IndexOf("|"c, 10))))
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub MarkOK()
        Dim f = WithContact()
        AddMeeting(f, Date.Now)
        SelectRow(f.lMeet, 0)
        ' The OK item sets the selected meeting's last cell to OK in the day's file.
        f.OKToolStripMenuItem.PerformClick()
        Assert.EndsWith("|OK", Rows("archive/" & Today)(0))
    End Sub

    <Fact>
    Public Sub DeleteEmptyingAnotherDayRemovesItsFile()
        Dim f = WithContact()
        AddMeeting(f, Date.Now)
        AddMeeting(f, Date.Now.AddDays(1))
        SelectRow(f.lMeet, 0)
        ' The last add left tomorrow's day shown, so row 0 is tomorrow's meeting. No keeps it, and
        ' Yes empties that day, which removes its file and shows today again.
        Assert.Equal("Are you sure want to delete selected meeting(s)?" & vbLf, Answer(DialogResult.No, Sub() f.DeleteToolStripMenuItem1.PerformClick()))
        Assert.Equal(1, Rows("archive/" & Tomorrow).Count)
        Answer(DialogResult.Yes, Sub() f.DeleteToolStripMenuItem1.PerformClick())
        Assert.False(File.Exists(Home & "archive/" & Tomorrow))
        Assert.Equal(1, f.lMeet.Items.Count)
        Assert.Equal("[" & Today & "] - iContacts", f.Text)
        SelectRow(f.lMeet, 0)
        ' Emptying today leaves its file as an empty list rather than removing it.
        Answer(DialogResult.Yes, Sub() f.DeleteToolStripMenuItem1.PerformClick())
        Assert.Empty(Rows("archive/" & Today))
        Assert.Equal("Meetings (0)", f.bMeet.Text)
    End Sub

    <Fact>
    Public Sub TheArchiveOpensAndDeletesADay()
        Dim f = WithContact()
        AddMeeting(f, Date.Now.AddDays(1))
        f.bMeet.PerformClick()
        f.bUser.PerformClick()
        f.bMeet.PerformClick()
        Dim day = f.tAR.Items.Cast(Of ListViewItem).First(Function(i) i.Text = Tomorrow)
        f.tAR.Items.Cast(Of ListViewItem).First(Function(i) i.Text = Today).Selected = True
        ' Double-clicking today's entry opens that day, which has no meetings.
        Raise(f.tAR, "DoubleClick", EventArgs.Empty)
        Assert.Equal("Meetings (0)", f.bMeet.Text)
        f.tAR.SelectedItems.Clear()
        day.Selected = True
        ' ToolStripMenuItem7 opens the selected day in tAR, and ToolStripMenuItem8, after Yes,
        ' deletes that day's file. That drops the entry and leaves today's name in the title
        ' without brackets.
        f.ToolStripMenuItem7.PerformClick()
        Assert.Equal(1, f.lMeet.Items.Count)
        Assert.Equal("[" & Tomorrow & "] - iContacts", f.Text)
        Answer(DialogResult.Yes, Sub() f.ToolStripMenuItem8.PerformClick())
        Assert.False(File.Exists(Home & "archive/" & Tomorrow))
        Assert.Equal({Today}, f.tAR.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal(Today & " - iContacts", f.Text)
    End Sub

    <Fact>
    Public Sub SearchMeetings()
        Dim f = WithContact()
        AddMeeting(f, Date.Now)
        AddMeeting(f, Date.Now)
        f.bUser.PerformClick()
        ' With uCat set to Meetings, Enter searches the meetings and switches to lMeet. A repeated
        ' term moves from row 0 to row 1.
        f.uCat.Text = "Meetings"
        f.uSearch.Text = "Ann"
        Raise(f.uSearch, "KeyUp", New KeyEventArgs(Keys.Enter))
        Assert.True(f.lMeet.Visible)
        Assert.Equal({0}, f.lMeet.SelectedIndices.Cast(Of Integer))
        f.uSearch.Text = "Ann"
        Raise(f.uSearch, "KeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal({1}, f.lMeet.SelectedIndices.Cast(Of Integer))
    End Sub

    <Fact>
    Public Sub TheInformerShowsTodaysMeetingsAtStart()
        Dim f = WithContact()
        ' The informer setting is kept across a restart, but no window appears while today has no
        ' meetings.
        f.EnableMeetingsInformerToolStripMenuItem.PerformClick()
        Assert.True(Restart().EnableMeetingsInformerToolStripMenuItem.Checked)
        Assert.False(Forms.Forms.MetInformer.Visible)
        AddMeeting(Forms.Forms.Form1, Date.Now)
        Restart()
        Dim m = Forms.Forms.MetInformer
        Assert.True(m.Visible)
        ' The informer lists the name, the third cell of the saved row and the status, which are
        ' the columns it copies from lMeet.
        Assert.Equal({"Ann|" & Rows("archive/" & Today)(0).Split("|"c)(2) & "|Waiting"}, Cells(m.ListView1))
        m.Button1.PerformClick()
        Assert.True(m.IsDisposed)
        ' Unchecking the setting stops the window at the next start, even though today still has a
        ' meeting.
        Forms.Forms.Form1.EnableMeetingsInformerToolStripMenuItem.PerformClick()
        Restart()
        Assert.False(Forms.Forms.MetInformer.Visible)
    End Sub
End Class
