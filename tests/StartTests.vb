''' <summary>
''' Checks that a fresh start creates a static file for each of the four default categories and
''' today's archive file, lists those categories, and selects Friends, which names the window.
''' </summary>
<Collection("App")>
Public Class StartTests
    <Fact>
    Public Sub FirstStartMakesTheDataFolders()
        Dim f = Fresh()
        Assert.Equal({"Family", "Friends", "Other", "Work"}, Directory.GetFiles(Home & "staticfiles").Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        Assert.True(File.Exists(Home & "archive/" & Today))
        Assert.Equal({"Family", "Friends", "Other", "Work"}, f.uCate.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n))
        Assert.Equal("Friends", f.acat.Text)
        Assert.Equal("Friends - iContacts", f.Text)
    End Sub
End Class
