Imports System
Imports System.Xml
Imports System.Xml.XPath
Imports System.Net
Imports System.IO

Module ParsingUsingXmlTextReader
    Public Sub Main()
        ' Any failed download or parse step falls through to the next statement instead of
        ' raising, so the form keeps whatever it showed before.
        On Error Resume Next
        Dim xtr As XmlTextReader = New XmlTextReader("http://updates.example/icontacts/update/latest.xml")
        ' Stops the reader from fetching external DTDs or entities named in the feed.
        xtr.XmlResolver = Nothing
        ' Ignore the whitespace so that moving to the next node sequentially
        ' will place us on the next node, instead of on a whitespace node
        xtr.WhitespaceHandling = WhitespaceHandling.None

        Dim Version, Changes As String

        ' Read the header, and move to the next node    
        xtr.Read()
        ' The first Read lands on the XML declaration and the second on the root element, so the
        ' feed must start with a declaration.
        xtr.Read()

        Do Until xtr.EOF

            ' Read the element node
            xtr.Read()

            ' Stops at the first node that is not a start tag, such as the root's closing tag.
            If xtr.IsStartElement = False Then
                Exit Do
            End If

            ' Move to the middle node of the user node
            xtr.Read()

            ' CurVer and then Changes must appear in this order, because each read moves past its
            ' element.
            Version = xtr.ReadElementString("CurVer")
            Changes = xtr.ReadElementString("Changes")


            ' Plain text comparison, so "1.2" and "1.2.0" differ and any mismatch, even an older
            ' feed version, counts as a new version.
            If Version = Dialog1.tVer.Text Then
                UpdaterForm.Label1.Text = "Your version is up to date."
                UpdaterForm.Label1.ForeColor = Color.Green
                UpdaterForm.Button1.Text = "Close"
                UpdaterForm.PictureBox1.Enabled = False
                UpdaterForm.Button1.Enabled = True

            Else
                UpdaterForm.Label1.Text = "A new version " & Version & " is out!"
                UpdaterForm.Label1.ForeColor = Color.Green
                UpdaterForm.Button1.Text = "Update!"
                UpdaterForm.PictureBox1.Enabled = False
                UpdaterForm.Button1.Enabled = True
                UpdaterForm.LinkLabel1.Visible = True
                UpdaterForm.tver.Text = Version

            End If

        Loop

        xtr.Close()

    End Sub

    ''' <summary>
    ''' Same parsing as Main, but it only acts when the versions differ.
    ''' </summary>
    Public Sub COV()
        On Error Resume Next
        Dim xtr As XmlTextReader = New XmlTextReader("http://updates.example/icontacts/update/latest.xml")
        xtr.XmlResolver = Nothing
        ' Ignore the whitespace so that moving to the next node sequentially
        ' will place us on the next node, instead of on a whitespace node
        xtr.WhitespaceHandling = WhitespaceHandling.None

        Dim Version, Changes As String

        ' Read the header, and move to the next node    
        xtr.Read()
        xtr.Read()

        Do Until xtr.EOF

            ' Read the element node
            xtr.Read()

            If xtr.IsStartElement = False Then
                Exit Do
            End If

            ' Move to the middle node of the user node
            xtr.Read()

            Version = xtr.ReadElementString("CurVer")
            Changes = xtr.ReadElementString("Changes")


            If Version = Dialog1.tVer.Text Then
            Else
                UpdateInf.Show()
            End If
        Loop

        xtr.Close()
    End Sub

    Public Sub verifyURL(ByRef theURL As String)
        Dim webClient As New System.Net.WebClient
        Dim Stream As System.IO.Stream
        If Left(theURL, 7).ToUpper = "HTTP://" Then
            Try
                Stream = webClient.OpenRead(theURL)
                Stream.Close()
                UpdaterForm.Label1.Text = "Server is running."
            Catch ex As Exception
                MsgBox("Update server is down, please re-try later.", MsgBoxStyle.Exclamation, "Information")
                UpdaterForm.Close()
            End Try
        Else
            MsgBox("Update server is down, please re-try later.", MsgBoxStyle.Exclamation, "Information")
            UpdaterForm.Close()
        End If
        Stream = Nothing
    End Sub

End Module
