Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary
Imports Forms = iContacts.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts and restarts the program as its users do, with its default form instances, and
''' answers its message boxes.
''' </summary>
Module App
    Public ReadOnly Home As String = FixBase()
    Public ReadOnly Today As String = Date.Now.ToString("MMMMM\-dd\-yyyy\, dddd")

    ' xunit gives the test domain a base folder without the closing separator that the
    ' program's paths (BaseDirectory & "archive") expect, as Windows and Mono give a program.
    Private Function FixBase() As String
        Dim p = GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim s As AppDomainSetup = p.GetValue(AppDomain.CurrentDomain)
        If Not s.ApplicationBase.EndsWith("/") Then s.ApplicationBase &= "/"
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>A first start: no data, no stored settings.</summary>
    Function Fresh() As iContacts.Form1
        CloseAll()
        For Each d In {"archive", "staticfiles", "backup"}
            If Directory.Exists(Home & d) Then Directory.Delete(Home & d, True)
        Next
        File.Delete(Home & "LData.dat")
        Try
            DeleteSetting("iContacts")
        Catch
        End Try
        Return Start()
    End Function

    ''' <summary>Closes the program and starts it again on the same files and settings.</summary>
    Function Restart() As iContacts.Form1
        CloseAll()
        Return Start()
    End Function

    Private Function Start() As iContacts.Form1
        Forms.Forms.Form1.Show()
        Application.DoEvents()
        Return Forms.Forms.Form1
    End Function

    Sub CloseAll()
        With Forms.Forms
            .Dialog1 = Nothing
            .UpdateHistory = Nothing
            .DBInfo = Nothing
            .MetInformer = Nothing
            .UpdateInf = Nothing
            .UpdaterForm = Nothing
            .Add_Meeting = Nothing
            .Dialog2 = Nothing
            .Form2 = Nothing
            .iSettings = Nothing
            .Form1 = Nothing
        End With
    End Sub

    ''' <summary>Adds a contact through the Add tab.</summary>
    Sub AddUser(ByVal f As iContacts.Form1, ByVal name As String, ByVal category As String, Optional ByVal mail As String = "")
        f.auser.Text = name
        f.aphone.Text = "555-" & name.Length
        f.aemail.Text = mail
        f.aadress.Text = "Planet Earth"
        f.acat.Text = category
        f.Button2.PerformClick()
    End Sub

    ''' <summary>New > Meeting with the first contact of Friends double-clicked, on the given day.</summary>
    Function AddMeeting(ByVal f As iContacts.Form1, ByVal day As Date) As iContacts.Add_Meeting
        f.MeetingToolStripMenuItem.PerformClick()
        Dim a = Forms.Forms.Add_Meeting
        a.acat.Text = "Friends"
        SelectRow(a.lVeri, 0)
        Raise(a.lVeri, "DoubleClick", EventArgs.Empty)
        a.DateTimePicker1.Value = day
        a.Button1.PerformClick()
        Return a
    End Function

    Sub SelectRow(ByVal list As ListView, ByVal index As Integer)
        list.SelectedItems.Clear()
        list.Items(index).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>Runs the action, answers each message box it shows, and returns their texts.</summary>
    Function Answer(ByVal button As DialogResult, ByVal action As Action) As String
        Dim texts As String = ""
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType.Name = "MessageBoxForm" Then
                                       texts &= f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f) & vbLf
                                       f.DialogResult = button
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Raises an event of a control as a user's input would, through its On... method.</summary>
    Sub Raise(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        target.GetType.GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType}, Nothing).Invoke(target, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>The rows a data file holds, each as its cells' texts joined by "|".</summary>
    Function Rows(ByVal file As String) As List(Of String)
        Using fs As New FileStream(Home & file, FileMode.Open)
            Return CType(New BinaryFormatter().Deserialize(fs), ArrayList).Cast(Of ListViewItem) _
                .Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
        End Using
    End Function
End Module

''' <summary>
''' Puts every test class in one collection, and closes the program after its last test, before
''' the test domain unloads: Mono can hang or fail while it finalizes forms at the unload.
''' </summary>
<CollectionDefinition("App")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppCollection.Closer)

    Public Class Closer
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            CloseAll()
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Sub
    End Class
End Class
