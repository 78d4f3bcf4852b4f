Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary
Imports Forms = iContacts.My.MyProject

<Collection("App")>
Public Class CategoryTests
    ''' <summary>
    ''' The first-column texts of a list, used to check which categories or contacts it holds.
    ''' </summary>
    Private Shared Function Names(ByVal list As ListView) As IEnumerable(Of String)
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text)
    End Function

    Private Shared Function NewCategory(ByVal f As iContacts.Form1, ByVal name As String) As iContacts.Form2
        ' The menu item shows the default Form2 instance, which is filled in and confirmed. A
        ' success closes and disposes it, and a refusal leaves it visible.
        f.ToolStripMenuItem10.PerformClick()
        Dim d = Forms.Forms.Form2
        Assert.True(d.Visible)
        d.TextBox1.Text = name
        d.OK_Button.PerformClick()
        Return d
    End Function

    Private Shared Sub SelectCategory(ByVal f As iContacts.Form1, ByVal name As String)
        For Each i As ListViewItem In f.uCate.Items
            ' Setting Selected on every item leaves only the named category selected, or none when
            ' no item has that text. DoEvents lets the selection events run.
            i.Selected = (i.Text = name)
        Next
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub NewCategoryTakesContacts()
        Dim f = Fresh()
        ' A disposed dialog shows the name was accepted. The new file is an empty list, and the
        ' name appears in uCate and in both category boxes. An add into Club then writes
        ' "Zed|555-3||Planet Earth|Club": three letters give 555-3, and the empty mail leaves two
        ' bars side by side.
        Assert.True(NewCategory(f, "Club").IsDisposed)
        Assert.Empty(Rows("staticfiles/Club"))
        Assert.Contains("Club", Names(f.uCate))
        Assert.Contains("Club", f.acat.Items.Cast(Of String))
        Assert.Contains("Club", f.cat.Items.Cast(Of String))
        AddUser(f, "Zed", "Club")
        Assert.Equal({"Zed|555-3||Planet Earth|Club"}, Rows("staticfiles/Club"))
    End Sub

    <Fact>
    Public Sub NewCategoryRefusesAnEmptyOrTakenName()
        Dim f = Fresh()
        AddUser(f, "Ann", "Friends")
        Dim d As iContacts.Form2 = Nothing
        ' Each refusal shows one message box, answered with OK. d is left as the dialog from the
        ' second call, which stays visible, and the Friends file keeps Ann's single row.
        Assert.Equal("Category name is empty!" & vbLf, Answer(DialogResult.OK, Sub() d = NewCategory(f, "")))
        Assert.Equal("The category Friends already exists." & vbLf, Answer(DialogResult.OK, Sub() d = NewCategory(f, "Friends")))
        Assert.True(d.Visible)
        Assert.Equal(1, Rows("staticfiles/Friends").Count)
    End Sub

    <Fact>
    Public Sub DeleteCategoryKeepsTheMainOnesAndAsks()
        Dim f = Fresh()
        NewCategory(f, "Club")
        AddUser(f, "Ann", "Friends")
        AddUser(f, "Zed", "Club")
        f.uCate.SelectedItems.Clear()
        ' With no category selected, opening the context menu disables Delete. Once Work is
        ' selected it is enabled again.
        Raise(f.ContextMenuStrip3, "Opening", New CancelEventArgs)
        Assert.False(f.DeleteCategoryToolStripMenuItem.Enabled)
        SelectCategory(f, "Work")
        Raise(f.ContextMenuStrip3, "Opening", New CancelEventArgs)
        Assert.True(f.DeleteCategoryToolStripMenuItem.Enabled)
        ' Work is a main category, so the delete is refused with a message and its file stays.
        Assert.Contains("the Work category is a main category", Answer(DialogResult.OK, Sub() f.DeleteCategoryToolStripMenuItem.PerformClick()))
        Assert.True(File.Exists(Home & "staticfiles/Work"))
        SelectCategory(f, "Club")
        ' Answering No keeps Club's file, and Yes removes the file and the name from uCate and
        ' acat.
        Assert.Equal("Are you sure want to delete Club category?" & vbLf, Answer(DialogResult.No, Sub() f.DeleteCategoryToolStripMenuItem.PerformClick()))
        Assert.True(File.Exists(Home & "staticfiles/Club"))
        Answer(DialogResult.Yes, Sub() f.DeleteCategoryToolStripMenuItem.PerformClick())
        Assert.False(File.Exists(Home & "staticfiles/Club"))
        Assert.DoesNotContain("Club", Names(f.uCate))
        Assert.DoesNotContain("Club", f.acat.Items.Cast(Of String))
        Assert.Equal("Friends - iContacts", f.Text)
        ' Friends is now the list shown, so a delete saves into Friends.
        SelectRow(f.lVeri, 0)
        Answer(DialogResult.Yes, Sub() f.bdelete.PerformClick())
        Assert.Empty(Rows("staticfiles/Friends"))
        ' The later delete must not bring Club's file back.
        Assert.False(File.Exists(Home & "staticfiles/Club"))
    End Sub

    <Fact>
    Public Sub TheOldUsersFileBecomesACategory()
        Fresh()
        Dim old As New ListView
        ' An old-format users file is an ArrayList of ListViewItems with five cells: name, phone,
        ' two empty cells and a category.
        old.Items.Add("Old Timer").SubItems.AddRange({"555-1", "", "", "Friends"})
        Using fs As New FileStream(Home & "LData.dat", FileMode.Create)
            Call New BinaryFormatter().Serialize(fs, New ArrayList(old.Items))
        End Using
        Dim f As iContacts.Form1 = Nothing
        ' At start the program reports the file with a message, removes LData.dat and turns its
        ' rows into the category "Users from old version".
        Assert.Contains("''LData.dat'' detected", Answer(DialogResult.OK, Sub() f = Restart()))
        Assert.False(File.Exists(Home & "LData.dat"))
        Assert.Contains("Users from old version", Names(f.uCate))
        SelectCategory(f, "Users from old version")
        ' Double-clicking that category loads its rows into lVeri and puts its name in the title.
        Raise(f.uCate, "DoubleClick", EventArgs.Empty)
        Assert.Equal({"Old Timer"}, Names(f.lVeri))
        Assert.Equal("Users from old version - iContacts", f.Text)
    End Sub
End Class
