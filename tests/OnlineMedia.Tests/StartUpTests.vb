Imports System.Security.Cryptography
Imports System.Xml
Imports Microsoft.Win32
Imports Telerik.WinControls.UI

<Collection("Program")>
Public Class StartUpTests

    <Fact>
    Public Sub StartShowsOneTabPerStationListWithGroupedRows()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   Dim main As New XmlDocument()
                   main.Load(IO.Path.Combine(Application.StartupPath, "main.xml"))
                   ' For one section of main.xml, returns the name attributes of its Stacija
                   ' elements in document order; the form must show one tab with that name for
                   ' each element.
                   Dim names = Function(section As String) main.SelectNodes("//" & section & "/Stacija").Cast(Of XmlElement)().Select(Function(s) s.GetAttribute("name")).ToList()
                   Assert.Equal(names("TV"), form.RadTabStripTV.Items.Select(Function(t) t.Text).ToList())
                   Assert.Equal(names("Radio"), form.RadTabStripRadio.Items.Select(Function(t) t.Text).ToList())
                   Assert.Equal(names("Newspaper"), form.RadTabStripNewsPaper.Items.Select(Function(t) t.Text).ToList())

                   Dim news As RadGridView = Ui.Grids(form.RadTabStripTV)(0)
                   ' The first TV list holds five stations, and the four columns named in the loop
                   ' stay hidden.
                   Assert.Equal(5, news.Rows.Count)
                   For Each hidden As String In {"Bilde", "Logo", "IsWP", "URL"}
                       ' Passing the column name as the message shows which column failed.
                       Assert.False(news.Columns(hidden).IsVisible, hidden)
                   Next
                   ' ShownLines joins the non-empty cells of each row, so a group header reads as
                   ' its text with the row count in brackets, for example Croatia (3) for three
                   ' rows.
                   Dim lines = Ui.ShownLines(news)
                   Assert.Equal("Croatia (3)", lines(0))
                   Assert.Equal("News (2)", lines(1))
                   Assert.Contains("Norway (2)", lines)
                   Assert.Equal(2, Ui.Grids(form.RadTabStripNewsPaper)(0).Rows.Count)
                   ' The window opens at the size kept in MainFormSize.
                   Assert.Equal(Global.OnlineMedia.My.MySettings.Default.MainFormSize, form.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub TwoStartsKeepOneId()
        Ui.Run(Sub()
                   ' Removing the whole program key makes TrackUsage create a fresh ID.
                   Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\OnlineMedia", False)
                   Dim form = Ui.MainForm()
                   Ui.Raise(form, "TrackUsage", Nothing)
                   Dim key = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia")
                   Dim first As String = key.GetValue("ID")
                   ' Loading again must find the stored ID and keep it, adding no other value.
                   Ui.Raise(form, "Form1_Load", form)
                   key = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia")
                   Assert.Equal(first, key.GetValue("ID"))
                   Assert.Equal({"ID"}, key.GetValueNames())
                   Assert.True(Guid.TryParse(first, New Guid()))
               End Sub)
    End Sub

    <Theory>
    <InlineData("Rijndael", "xmlenc#aes256-cbc")>
    <InlineData("TripleDES", "xmlenc#tripledes-cbc")>
    <InlineData("DES", "xmlenc#des-cbc")>
    Public Sub EncryptThenDecryptGivesTheElementBack(ByVal algorithm As String, ByVal method As String)
        ' Create builds the algorithm by its name, so each case tests a different cipher with its
        ' own fresh key.
        Dim key As SymmetricAlgorithm = SymmetricAlgorithm.Create(algorithm)
        Dim doc As New XmlDocument()
        doc.LoadXml("<List><Item><Stacija>One</Stacija></Item></List>")
        Ui.Run(Sub()
                   Dim form = Ui.Forms.Form1
                   ' Encrypt replaces the Item element with encrypted data, so its Stacija child
                   ' can no longer be found; the Algorithm URI records which cipher was used.
                   form.Encrypt(doc, "Item", key)
                   Assert.Null(doc.SelectSingleNode("//Stacija"))
                   Assert.Contains("Algorithm=""http://www.w3.org/2001/04/" & method & """", doc.OuterXml)
                   form.Decrypt(doc, key)
                   ' Decrypting with the same key object restores the exact original markup.
                   Assert.Equal("<List><Item><Stacija>One</Stacija></Item></List>", doc.OuterXml)
               End Sub)
    End Sub

    <Fact>
    Public Sub EncryptRefusesAnotherKindOfKeyAndDecryptNeedsEncryptedData()
        Dim doc As New XmlDocument()
        doc.LoadXml("<List><Item /></List>")
        Ui.Run(Sub()
                   Dim form = Ui.Forms.Form1
                   ' An RC2 key is refused with CryptographicException; an absent element and a
                   ' document without encrypted data both fail with XmlException.
                   Assert.Throws(Of CryptographicException)(Sub() form.Encrypt(doc, "Item", RC2.Create()))
                   Assert.Throws(Of XmlException)(Sub() form.Encrypt(doc, "Missing", Rijndael.Create()))
                   Assert.Throws(Of XmlException)(Sub() form.Decrypt(doc, Rijndael.Create()))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitKeepsTheWindowSize()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   form.Size = New System.Drawing.Size(640, 560)
                   Dim trayIconDisposed As Boolean = False
                   ' A NotifyIcon has no IsDisposed property, so its Disposed event sets a flag
                   ' instead.
                   AddHandler form.NotifyIcon1.Disposed, Sub() trayIconDisposed = True
                   form.ExitToolStripMenuItem.PerformClick()
                   ' Pumping lets the close finish before the checks run.
                   Ui.Pump()
                   Assert.True(form.IsDisposed)
                   Assert.True(trayIconDisposed)
                   ' The size set before the exit is the one stored in MainFormSize.
                   Assert.Equal(form.Size, Global.OnlineMedia.My.MySettings.Default.MainFormSize)
               End Sub)
    End Sub
End Class
