''' <summary>
''' Drives Form1's contact side through its own controls: the Add tab, the detail fields with
''' Button1, bdelete, the copy and mail items, the search box and the view buttons. It then checks
''' both the window and the staticfiles category files, read back with Rows. Every test begins with
''' Fresh, so no contacts, settings or shown category carry over from another test. Answer wraps
''' each step that shows a message box, returning its texts and choosing the button that decides a
''' delete.
''' </summary>
<Collection("App")>
Public Class ContactTests
    <Fact>
    Public Sub AddIntoTheShownCategory()
        Dim f = Fresh()
        AddUser(f, "Flying Dutchman", "Friends", "fd@sea.example")
        ' AddUser's phone is "555-" plus the name's length: "Flying Dutchman" has 15 characters,
        ' giving 555-15. A row's cells are name, phone, mail, address and category.
        Assert.Equal({"Flying Dutchman|555-15|fd@sea.example|Planet Earth|Friends"}, Rows("staticfiles/Friends"))
        Assert.Equal(1, f.lVeri.Items.Count)
        ' The Users button counts the rows shown, and the title names the category shown.
        Assert.Equal("Users (1)", f.bUser.Text)
        Assert.Equal("Friends - iContacts", f.Text)
    End Sub

    <Fact>
    Public Sub AddIntoAnotherCategoryShowsThatCategory()
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends")
        AddUser(f, "Bob", "Work")
        ' With no mail, the row has two bars side by side. The Replace turns the written
        ' "Bob|555-3|||Planet Earth|Work" into "Bob|555-3||Planet Earth|Work".
        Assert.Equal({"Bob|555-3|||Planet Earth|Work"}.Select(Function(r) r.Replace("|||", "||")), Rows("staticfiles/Work"))
        Assert.Equal(1, Rows("staticfiles/Friends").Count)
        ' Adding into Work switches the shown list from Friends to Work, which holds only Bob.
        Assert.Equal({"Bob"}, f.lVeri.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("Work - iContacts", f.Text)
        ' A later add into the category now shown appends to it.
        AddUser(f, "Cid", "Work")
        Assert.Equal(2, Rows("staticfiles/Work").Count)
        f.bMeet.PerformClick()
        ' Going to the meetings view and back keeps Work shown, now with both of its rows counted.
        f.bUser.PerformClick()
        Assert.Equal("Work - iContacts", f.Text)
        Assert.Equal("Users (2)", f.bUser.Text)
    End Sub

    <Fact>
    Public Sub AnEmptyUsernameIsRefused()
        Dim f = Fresh()
        ' An empty name gives one message and writes no row, so the Friends file stays an empty
        ' list.
        Dim said = Answer(DialogResult.OK, Sub() AddUser(f, "", "Friends"))
        Assert.Equal("Username are empty!" & vbLf, said)
        Assert.Empty(Rows("staticfiles/Friends"))
    End Sub

    <Fact>
    Public Sub EditInTheSameCategory()
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends")
        ' Selecting a row fills the detail fields and shows Button1, whose caption holds the name
        ' in doubled single quotes.
        SelectRow(f.lVeri, 0)
        Assert.Equal("Ann", f.user.Text)
        Assert.True(f.Button1.Visible)
        Assert.Contains("''Ann''", f.Button1.Text)
        f.phone.Text = "555-9"
        f.Button1.PerformClick()
        Assert.Equal({"Ann|555-9||Planet Earth|Friends"}, Rows("staticfiles/Friends"))
        ' After a restart, the shown list reads the edited row back. Cells 0, 1, 3 and 4 are
        ' joined with an empty mail between them to match the saved form.
        Assert.Equal({"Ann|555-9||Planet Earth|Friends"}, Restart().lVeri.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text & "||" & i.SubItems(3).Text & "|" & i.SubItems(4).Text))
    End Sub

    <Fact>
    Public Sub EditIntoAnotherCategoryMovesTheContactAndLaterSavesGoThere()
        Dim f = Fresh()
        ' Oda in Other is a third file, used at the end to show that a delete leaves it untouched.
        AddUser(f, "Oda", "Other")
        AddUser(f, "Ann", "Friends")
        AddUser(f, "Bea", "Friends")
        SelectRow(f.lVeri, 0)
        f.cat.Text = "Family"
        ' Changing the category moves Ann. She leaves Friends and is appended to Family, which
        ' becomes the shown list with one row.
        f.Button1.PerformClick()
        Assert.Equal({"Bea"}, Rows("staticfiles/Friends").Select(Function(r) r.Split("|"c)(0)))
        Assert.Equal({"Ann|555-3||Planet Earth|Family"}, Rows("staticfiles/Family"))
        Assert.Equal("Family - iContacts", f.Text)
        Assert.Equal("Users (1)", f.bUser.Text)
        ' Edits and deletes save the list shown, whatever the Add tab's category says.
        SelectRow(f.lVeri, 0)
        f.phone.Text = "555-7777"
        f.Button1.PerformClick()
        Assert.Equal({"Ann|555-7777||Planet Earth|Family"}, Rows("staticfiles/Family"))
        Assert.Equal({"Bea"}, Rows("staticfiles/Friends").Select(Function(r) r.Split("|"c)(0)))
        f.bMeet.PerformClick()
        f.bUser.PerformClick()
        Assert.Equal("Family - iContacts", f.Text)
        ' The Add tab is set to Other before the delete. Deleting Ann then empties Family, and Oda
        ' stays alone in Other.
        f.acat.Text = "Other"
        SelectRow(f.lVeri, 0)
        Answer(DialogResult.Yes, Sub() f.bdelete.PerformClick())
        Assert.Empty(Rows("staticfiles/Family"))
        Assert.Equal({"Oda"}, Rows("staticfiles/Other").Select(Function(r) r.Split("|"c)(0)))
    End Sub

    <Fact>
    Public Sub EditWithAnEmptyUsernameIsRefused()
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends")
        SelectRow(f.lVeri, 0)
        f.user.Text = ""
        ' The edit's message differs in wording from the add's. Nothing is saved, so Ann's row
        ' keeps its name.
        Assert.Equal("Username is empty!" & vbLf, Answer(DialogResult.OK, Sub() f.Button1.PerformClick()))
        Assert.Equal({"Ann"}, Rows("staticfiles/Friends").Select(Function(r) r.Split("|"c)(0)))
    End Sub

    <Fact>
    Public Sub DeleteAsksFirst()
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends")
        AddUser(f, "Bea", "Friends")
        ' Index 1 is Bea. Answering No keeps both rows, and Yes removes only Bea and lowers the
        ' count to 1.
        SelectRow(f.lVeri, 1)
        Assert.True(f.bdelete.Enabled)
        Answer(DialogResult.No, Sub() f.bdelete.PerformClick())
        Assert.Equal(2, Rows("staticfiles/Friends").Count)
        Answer(DialogResult.Yes, Sub() f.bdelete.PerformClick())
        Assert.Equal({"Ann"}, Rows("staticfiles/Friends").Select(Function(r) r.Split("|"c)(0)))
        Assert.Equal("Users (1)", f.bUser.Text)
    End Sub

    <Fact>
    Public Sub CopyPutsTheFieldOnTheClipboard()
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends", "ann@example.org")
        SelectRow(f.lVeri, 0)
        ' The EMail and Phone items copy the selected contact's mail and phone cells to the
        ' clipboard.
        f.EMailToolStripMenuItem.PerformClick()
        Assert.Equal("ann@example.org", Clipboard.GetText())
        f.PhoneToolStripMenuItem.PerformClick()
        Assert.Equal("555-3", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub SendEmailNeedsTheMailField()
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends")
        SelectRow(f.lVeri, 0)
        ' With an empty mail cell, sendemail only shows a message.
        Assert.Equal("Please enter the mail field." & vbLf, Answer(DialogResult.OK, Sub() f.sendemail.PerformClick()))
        ' No mail program takes a mailto: under Mono, so the call reports that it failed.
        Assert.False(f.OpenEmail("ann@example.org"))
    End Sub

    <Fact>
    Public Sub SearchSelectsEachMatchInTurn()
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends")
        AddUser(f, "Bob", "Friends")
        AddUser(f, "Anna", "Friends")
        ' aup collapses the lower panel, as ViewsAndTheKeptPanel checks. The last assert finds it
        ' open again after the searches.
        f.aup.PerformClick()
        Dim enter = Sub(term As String)
                        f.uSearch.Text = term
                        ' Enter runs a search, and each repeat of a term moves to its next match,
                        ' wrapping around. "An" matches Ann (row 0) and Anna (row 2), so three
                        ' Enters select Ann, Anna, Ann. Every entered term is added to the box's
                        ' items, repeats included.
                        Raise(f.uSearch, "KeyUp", New KeyEventArgs(Keys.Enter))
                    End Sub
        Dim selected = Function() String.Join(",", f.lVeri.SelectedItems.Cast(Of ListViewItem).Select(Function(i) i.Text))
        enter("An")
        Assert.Equal("Ann", selected())
        enter("An")
        Assert.Equal("Anna", selected())
        enter("An")
        Assert.Equal("Ann", selected())
        enter("Bob")
        Assert.Equal("Bob", selected())
        Assert.Equal({"An", "An", "An", "Bob"}, f.uSearch.Items.Cast(Of String))
        Assert.False(f.SplitContainer1.Panel2Collapsed)
    End Sub

    <Fact>
    Public Sub ViewsAndTheKeptPanel()
        Dim f = Fresh()
        f.bMeet.PerformClick()
        ' The meetings view shows lMeet and tAR and hides the contact controls. The title is
        ' today's day in brackets.
        Assert.True(f.lMeet.Visible And f.tAR.Visible)
        Assert.False(f.lVeri.Visible Or f.uCate.Visible Or f.bdelete.Visible)
        Assert.Equal("[" & Today & "] - iContacts", f.Text)
        f.bUser.PerformClick()
        Assert.True(f.lVeri.Visible And f.uCate.Visible)
        Assert.Equal("Friends - iContacts", f.Text)
        f.aup.PerformClick()
        Assert.True(f.SplitContainer1.Panel2Collapsed)
        ' The collapsed panel is restored after a restart, while aup reads unchecked. A second
        ' click opens the panel, and that state is restored too.
        f = Restart()
        Assert.True(f.SplitContainer1.Panel2Collapsed)
        Assert.False(f.aup.Checked)
        f.aup.PerformClick()
        Assert.False(Restart().SplitContainer1.Panel2Collapsed)
    End Sub

    <Fact>
    Public Sub DoubleClickOpensACategory()
        Dim f = Fresh()
        AddUser(f, "Ann", "Other")
        AddUser(f, "Bea", "Friends")
        ' Selecting Other in uCate directly and double-clicking loads its file and count.
        f.uCate.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Other").Selected = True
        Raise(f.uCate, "DoubleClick", EventArgs.Empty)
        Assert.Equal({"Ann"}, f.lVeri.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("Other - iContacts", f.Text)
        Assert.Equal("Users (1)", f.bUser.Text)
        ' Once Other is shown, a further add into Other appends to its file, giving two rows.
        AddUser(f, "Cid", "Other")
        Assert.Equal(2, Rows("staticfiles/Other").Count)
    End Sub
End Class
