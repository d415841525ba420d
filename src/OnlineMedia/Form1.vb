' Builds the main window of a media browser that lists TV, radio and newspaper sources, plays or
' opens the one the user picks, and keeps favorites. On load it reads main.xml, adds a tab with a
' grid for each listed source file, decrypts that file's EncryptedData element with a fixed
' Rijndael key and binds the resulting table to the grid. Double-clicking a row, or choosing a
' favorites menu item, opens the matching player or browser form and records the current station
' and URL in shared fields. The add-to-favorites buttons read those fields and write them under
' HKLM registry keys, and DrawFavorities rebuilds the favorites menu from those keys.
Imports Telerik.WinControls
Imports System.Net
Imports System.Xml
Imports System.Security
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml
Imports Telerik.WinControls.UI

Public Class Form1

#Region "ENCRYPT DECRYPT"
    ''' <summary>
    ''' Encrypts the whole first element named ElementName in place: EncryptData with False encrypts
    ''' the element including its tags, and the result replaces that element as an EncryptedData
    ''' element typed as an element. The shown code only calls the matching Decrypt, which expects
    ''' exactly this EncryptedData layout.
    ''' </summary>
    Public Sub Encrypt(ByVal Doc As XmlDocument, ByVal ElementName As String, _
                             ByVal Key As SymmetricAlgorithm)

        ' Check the arguments.
        If (Doc Is Nothing) Then _
            Throw New ArgumentNullException("Doc")
        ' The names given to the argument exceptions differ from the parameter names, so callers
        ' see "ElementToEncrypt" and "Alg" in the message.
        If (ElementName Is Nothing) Then _
                    Throw New ArgumentNullException("ElementToEncrypt")
        If (Key Is Nothing) Then _
            Throw New ArgumentNullException("Alg")

        ' Find the specified element in the XmlDcument
        ' object and create a new XmlElemnt object.
        Dim elementToEncrypt As XmlElement = _
            CType(Doc.GetElementsByTagName(ElementName).Item(0), _
            XmlElement)

        ' Throw an XmlException if the element was not found.
        If (elementToEncrypt Is Nothing) Then
            Throw New XmlException("The specified element was not found")

        End If

        ' GetElementsByTagName(...).Item(0) returns Nothing when no element matches, which the
        ' check above turns into an XmlException.
        Dim edElement As EncryptedData
        Dim encryptedElement As Byte()

        Dim exml As New EncryptedXml()

        ' The key object supplies both algorithm and key; the same key must later be handed to
        ' Decrypt.
        encryptedElement = exml.EncryptData(elementToEncrypt, Key, False)

        edElement = New EncryptedData

        edElement.Type = EncryptedXml.XmlEncElementUrl

        Dim encryptionMethod As String = Nothing

        ' The encryption-method URI is chosen from the key's runtime type, so a Rijndael key of 32
        ' bytes has KeySize 256 and maps to the AES-256 URI.
        If TypeOf Key Is TripleDES Then
            encryptionMethod = EncryptedXml.XmlEncTripleDESUrl
        ElseIf TypeOf Key Is DES Then
            encryptionMethod = EncryptedXml.XmlEncDESUrl
        ElseIf TypeOf Key Is Rijndael Then
            ' Any other Rijndael key size matches no case and leaves encryptionMethod as Nothing.
            Select Case Key.KeySize
                Case 128
                    encryptionMethod = EncryptedXml.XmlEncAES128Url
                Case 192
                    encryptionMethod = EncryptedXml.XmlEncAES192Url
                Case 256
                    encryptionMethod = EncryptedXml.XmlEncAES256Url
            End Select
        Else
            Throw New CryptographicException("The specified algorithm is not supported for XML Encryption.")
        End If

        ' The method URI is written into the EncryptedData so a reader can tell which algorithm
        ' produced the cipher bytes.
        edElement.EncryptionMethod = New EncryptionMethod(encryptionMethod)

        ' Set the CipherValue property of the CipherData object.
        edElement.CipherData.CipherValue = encryptedElement

        ' ReplaceElement with False swaps the element itself, not just its content, for the
        ' EncryptedData element.
        EncryptedXml.ReplaceElement(elementToEncrypt, edElement, False)

    End Sub 'Encrypt
    ''' <summary>
    ''' Reverses Encrypt for the first EncryptedData element in the document: it loads that element,
    ''' decrypts its cipher bytes with Alg and puts the plaintext XML back in its place. Only the
    ''' first match is handled, so a document with several encrypted elements keeps the rest
    ''' encrypted.
    ''' </summary>
    Public Sub Decrypt(ByVal Doc As XmlDocument, ByVal Alg As SymmetricAlgorithm)

        ' Check the arguments.  
        If (Doc Is Nothing) Then
            Throw New ArgumentNullException("Doc")
        End If
        If (Alg Is Nothing) Then
            Throw New ArgumentNullException("Alg")
        End If

        ' Find the EncryptedData element in the XmlDocument.
        Dim encryptedElement As XmlElement = _
        CType(Doc.GetElementsByTagName("EncryptedData").Item(0), XmlElement)

        ' If the EncryptedData element was not found, throw an exception.
        If (encryptedElement Is Nothing) Then
            Throw New XmlException("The EncryptedData element was not found.")
        End If

        ' Create an EncryptedData object and populate it.
        Dim edElement As EncryptedData = New EncryptedData()
        ' LoadXml reads the method and cipher value out of the element so DecryptData can work
        ' from the object rather than raw XML.
        edElement.LoadXml(encryptedElement)

        ' Create a new EncryptedXml object.
        Dim exml As EncryptedXml = New EncryptedXml()

        ' Decrypt the element using the symmetric key.
        Dim rgbOutput() As Byte = exml.DecryptData(edElement, Alg)

        ' Replace the encryptedData element with the plaintext XML elemnent.
        exml.ReplaceData(encryptedElement, rgbOutput)

    End Sub 'Decrypt
#End Region
#Region "Click Events"
    ''' <summary>
    ''' Handler for TV grids: plays the selected row's URL in the video player form. Sender is late
    ''' bound, so it must be a grid with at least one selected row; any failure, including no
    ''' selection, is silently swallowed.
    ''' </summary>
    Private Sub DoubleClickRadGridViewTV(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The URL column is hidden but still bound, so the value is read from the row even
            ' though the user never sees it.
            If Not sender.SelectedRows(0).Cells.Item("URL").Value Is Nothing Then
                TVFavorities.Enabled = True
                PaperFavorieties.Enabled = False
                RadioFavorities.Enabled = False
                ' Every other player is closed first so only one stream plays; RPRadio.Close may
                ' throw, and that is ignored so the video still starts.
                MPRadio.Close()
                Try
                    RPRadio.Close()
                Catch ex As Exception
                End Try
                MPVideo.Close()
                MPVideo.Show()
                ' These shared fields are what the add-to-favorites buttons later store, so they
                ' must be set before the user can press one.
                sCurrentUrl = sender.SelectedRows(0).Cells.Item("URL").Value
                sCurrentStation = sender.SelectedRows(0).Cells.Item("Stacija").Value
                MPVideo.MP.URL = sender.SelectedRows(0).Cells.Item("URL").Value
                MPVideo.Text = sender.SelectedRows(0).Cells.Item("Stacija").Value
            End If

        Catch ex2 As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Handler for radio grids: the hidden IsWP column picks the player, "y" meaning the MP-based
    ''' radio form and anything else the RP-based one.
    ''' </summary>
    Private Sub DoubleClickRadGridViewRadio(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not sender.SelectedRows(0).Cells.Item("URL").Value Is Nothing Then
                TVFavorities.Enabled = False
                PaperFavorieties.Enabled = False
                RadioFavorities.Enabled = True
                MPRadio.Close()
                Try
                    RPRadio.Close()
                Catch ex As Exception
                End Try
                MPVideo.Close()
                sCurrentUrl = sender.SelectedRows(0).Cells.Item("URL").Value
                sCurrentStation = sender.SelectedRows(0).Cells.Item("Stacija").Value
                If sender.SelectedRows(0).Cells.Item("IsWP").Value = "y" Then
                    MPRadio.Show()
                    MPRadio.MP.URL = sender.SelectedRows(0).Cells.Item("URL").Value
                    MPRadio.Text = sender.SelectedRows(0).Cells.Item("Stacija").Value
                    ' bIsWMP remembers which player was used so RadioFavorities_Click can tag the
                    ' saved URL with "(mp)" or "(rp)".
                    bIsWMP = True
                Else
                    RPRadio.Show()
                    RPRadio.RP.Source = sender.SelectedRows(0).Cells.Item("URL").Value
                    RPRadio.RP.DoPlay()
                    RPRadio.Text = sender.SelectedRows(0).Cells.Item("Stacija").Value
                    bIsWMP = False
                End If

            End If
        Catch ex2 As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Handler for newspaper grids: shows the newspaper form and navigates its embedded browser to
    ''' the row's URL. Unlike the other two handlers it leaves any playing stream running.
    ''' </summary>
    Private Sub DoubleClickRadGridViewNewspaper(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The favorites buttons are switched before the URL check, so a row without a URL
            ' still enables the newspaper button.
            PaperFavorieties.Enabled = True
            TVFavorities.Enabled = False
            RadioFavorities.Enabled = False

            If Not sender.SelectedRows(0).Cells.Item("URL").Value Is Nothing Then
                Newspaper.Show()
                sCurrentUrl = sender.SelectedRows(0).Cells.Item("URL").Value
                sCurrentStation = sender.SelectedRows(0).Cells.Item("Stacija").Value
                Newspaper.AxWebBrowser1.Navigate(sender.SelectedRows(0).Cells.Item("URL").Value)
                Newspaper.Text = sender.SelectedRows(0).Cells.Item("Stacija").Value
            End If

        Catch ex2 As Exception
        End Try
    End Sub
#End Region
#Region "Initialize grid views"
    ''' <summary>
    ''' Loads one encrypted TV list into GV and configures its columns and grouping. The file is
    ''' decrypted, written to a sibling file named with a trailing "1", read into a DataSet from
    ''' there and then deleted, and the first table becomes the data source.
    ''' </summary>
    Private Sub GridViewTVInitialized(ByVal GV As RadGridView, ByVal XmlUrl As String)

        Try
            Dim myXmlDocument As XmlDocument = New XmlDocument
            Dim ds As DataSet
            Dim myRijndaelManaged As RijndaelManaged = Nothing
            Dim sSecurityWord As String = "6A4mGH2teqCpTyB9/WSFMY23zRHa+/uvY51h6lZVy24="
            myRijndaelManaged = New RijndaelManaged
            ' The list files can only be read with the same key that encrypted them; Decrypt fails
            ' with a cryptographic exception otherwise.
            myRijndaelManaged.Key = Convert.FromBase64String(sSecurityWord)
            ' Clearing the resolver stops Load from fetching external DTDs or entities referenced
            ' by the file.
            myXmlDocument.XmlResolver = Nothing
            myXmlDocument.Load(XmlUrl)
            Decrypt(myXmlDocument, myRijndaelManaged)
            ' The decrypted XML goes through a temporary file because DataSet.ReadXml is fed from
            ' an XmlReader created on a path.
            myXmlDocument.Save(XmlUrl + "1")
            Dim xmlFile As XmlReader
            xmlFile = XmlReader.Create(XmlUrl + "1", New XmlReaderSettings())
            ds = New DataSet()
            ' Add the file to the ds
            ds.ReadXml(xmlFile)
            xmlFile.Close()
            ' The temporary plaintext copy is removed once it has been read; an exception earlier
            ' in the block leaves it on disk.
            System.IO.File.Delete(XmlUrl + "1")

            ' The image column is added before binding, so it exists alongside the bound columns
            ' and is hidden below.
            GV.Columns.Add(New GridViewImageColumn("Logo"))
            ' The table must contain Bilde, IsWP, Stacija and URL columns; a missing one makes
            ' Columns.Item return Nothing and the next line throw, which ends the setup at the
            ' message box.
            GV.DataSource = ds.Tables(0)

            GV.Columns.Item("Bilde").IsVisible = False
            GV.Columns.Item("Logo").IsVisible = False
            GV.Columns.Item("IsWP").IsVisible = False

            GV.Columns.Item("Stacija").Width = 270
            GV.Columns.Item("URL").IsVisible = False

            GV.MasterGridViewTemplate.ShowColumnHeaders = False

            ' When the data has a Country or Content column the rows are grouped by it, and both
            ' groupings stack if both exist.
            If Not GV.Columns.Item("Country") Is Nothing Then
                GV.MasterGridViewTemplate.GroupByExpressions.Add(New GridGroupByExpression("Country GroupBy Country"))
                GV.GroupExpandAnimationType = GridExpandAnimationType.None
            End If


            If Not GV.Columns.Item("Content") Is Nothing Then
                GV.MasterGridViewTemplate.GroupByExpressions.Add(New GridGroupByExpression("Content GroupBy Content"))
                GV.GroupExpandAnimationType = GridExpandAnimationType.None
            End If


        Catch ex As Exception
            ' Errors are only shown to the user; the handlers below are still attached, so the
            ' grid stays usable even if partly set up.
            MsgBox(ex.Message)
        End Try

        ' SizeChange and ChangeHeaders are shared by all three grid kinds; only the double-click
        ' handler differs.
        AddHandler GV.DoubleClick, AddressOf DoubleClickRadGridViewTV
        AddHandler GV.GroupSumaryEvaluate, AddressOf ChangeHeaders
        AddHandler GV.SizeChanged, AddressOf SizeChange

    End Sub

    ''' <summary>
    ''' Same loading and column setup as the TV version, but double-clicking a row goes to the radio
    ''' handler.
    ''' </summary>
    Private Sub GridViewRadioInitialized(ByVal GV As RadGridView, ByVal XmlUrl As String)


        Try
            Dim myXmlDocument As XmlDocument = New XmlDocument
            Dim ds As DataSet
            Dim myRijndaelManaged As RijndaelManaged = Nothing
            Dim sSecurityWord As String = "6A4mGH2teqCpTyB9/WSFMY23zRHa+/uvY51h6lZVy24="
            myRijndaelManaged = New RijndaelManaged
            myRijndaelManaged.Key = Convert.FromBase64String(sSecurityWord)
            myXmlDocument.XmlResolver = Nothing
            myXmlDocument.Load(XmlUrl)
            Decrypt(myXmlDocument, myRijndaelManaged)
            myXmlDocument.Save(XmlUrl + "1")
            Dim xmlFile As XmlReader
            xmlFile = XmlReader.Create(XmlUrl + "1", New XmlReaderSettings())
            ds = New DataSet()
            ' Add the file to the ds
            ds.ReadXml(xmlFile)
            xmlFile.Close()
            System.IO.File.Delete(XmlUrl + "1")


            GV.Columns.Add(New GridViewImageColumn("Logo"))
            GV.DataSource = ds.Tables(0)

            GV.Columns.Item("Bilde").IsVisible = False
            GV.Columns.Item("Logo").IsVisible = False
            GV.Columns.Item("IsWP").IsVisible = False

            GV.Columns.Item("Stacija").Width = 270
            GV.Columns.Item("URL").IsVisible = False

            GV.MasterGridViewTemplate.ShowColumnHeaders = False

            If Not GV.Columns.Item("Country") Is Nothing Then
                GV.MasterGridViewTemplate.GroupByExpressions.Add(New GridGroupByExpression("Country GroupBy Country"))
                GV.GroupExpandAnimationType = GridExpandAnimationType.None
            End If
           
            If Not GV.Columns.Item("Content") Is Nothing Then
                GV.MasterGridViewTemplate.GroupByExpressions.Add(New GridGroupByExpression("Content GroupBy Content"))
                GV.GroupExpandAnimationType = GridExpandAnimationType.None
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        AddHandler GV.DoubleClick, AddressOf DoubleClickRadGridViewRadio
        AddHandler GV.GroupSumaryEvaluate, AddressOf ChangeHeaders
        AddHandler GV.SizeChanged, AddressOf SizeChange

    End Sub

    ''' <summary>
    ''' Newspaper variant of the grid setup: it adds no Logo column and titles the name column
    ''' "Newspapers". The subName argument is not read.
    ''' </summary>
    Private Sub GridViewNewsPaperInitialized(ByVal GV As RadGridView, ByVal XmlUrl As String, ByVal subName As String)

        Dim myXmlDocument As XmlDocument = New XmlDocument
        Dim myRijndaelManaged As RijndaelManaged = Nothing
        Dim sSecurityWord As String = "6A4mGH2teqCpTyB9/WSFMY23zRHa+/uvY51h6lZVy24="
        Try

            myRijndaelManaged = New RijndaelManaged
            myRijndaelManaged.Key = Convert.FromBase64String(sSecurityWord)
            myXmlDocument.XmlResolver = Nothing
            myXmlDocument.Load(XmlUrl)
            Decrypt(myXmlDocument, myRijndaelManaged)
            myXmlDocument.Save(XmlUrl + "1")
            Dim xmlFile As XmlReader
            xmlFile = XmlReader.Create(XmlUrl + "1", New XmlReaderSettings())
            Dim ds As DataSet = New DataSet()
            ' Add the file to the ds
            ds.ReadXml(xmlFile)
            xmlFile.Close()
            System.IO.File.Delete(XmlUrl + "1")

            GV.DataSource = ds.Tables(0)
            GV.Columns.Item("Bilde").IsVisible = False
            GV.Columns.Item("IsWP").IsVisible = False

            GV.Columns.Item("Stacija").Width = 270
            ' Column headers are hidden a few lines down, so this header text only shows where the
            ' grid displays column names elsewhere.
            GV.Columns.Item("Stacija").HeaderText = "Newspapers"
            GV.Columns.Item("URL").IsVisible = False

            GV.MasterGridViewTemplate.ShowColumnHeaders = False

            If Not GV.Columns.Item("Country") Is Nothing Then
                GV.MasterGridViewTemplate.GroupByExpressions.Add(New GridGroupByExpression("Country GroupBy Country"))
                GV.GroupExpandAnimationType = GridExpandAnimationType.None
            End If
           
            If Not GV.Columns.Item("Content") Is Nothing Then
                GV.MasterGridViewTemplate.GroupByExpressions.Add(New GridGroupByExpression("Content GroupBy Content"))
                GV.GroupExpandAnimationType = GridExpandAnimationType.None
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        AddHandler GV.DoubleClick, AddressOf DoubleClickRadGridViewNewspaper
        AddHandler GV.GroupSumaryEvaluate, AddressOf ChangeHeaders
        AddHandler GV.SizeChanged, AddressOf SizeChange

    End Sub
#End Region
#Region " Main "
    ''' <summary>
    ''' Restores the saved window size, then reads main.xml from the start-up folder and creates one
    ''' tab and grid per Stacija entry in the tab strip of the category last seen. The favorites
    ''' menu is built after all tabs exist.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ''''''''''''''''''''''''''''''' INIT '''''''''''''''''''''''''''''''''
        Dim sName As String
        Dim sUrl As String
        Dim sType As String
        Dim myOptions As New XmlReaderSettings

        Dim myGridView As RadGridView

        ' Restores the size saved by Form1_FormClosing.
        Me.Size = My.Settings.MainFormSize

        ' TrackUsage and ShowAdd make network requests with no error handling here, so a failure
        ' in either throws out of Load before any tab is built.
        TrackUsage()
        ShowAdd()

        ' Entries are read in document order, so each Stacija belongs to whichever Radio, TV or
        ' Newspaper element came before it.
        Dim reader As XmlReader = XmlReader.Create(Application.StartupPath & "\main.xml", myOptions)

        Using (reader)

            ' Parse the file and add a tab for each station.
            Do While (reader.Read())
                ' A category element counts only when its first attribute's value is exactly
                ' "xxx"; sType then stays set for every following Stacija until another category
                ' element changes it.
                If reader.Name = "Radio" And reader.HasAttributes Then
                    reader.MoveToNextAttribute()
                    If reader.Value.Equals("xxx") Then
                        sType = "radio"
                    End If
                ElseIf reader.Name = "TV" And reader.HasAttributes Then
                    reader.MoveToNextAttribute()
                    If reader.Value.Equals("xxx") Then
                        sType = "tv"
                    End If
                ElseIf reader.Name = "Newspaper" And reader.HasAttributes Then
                    reader.MoveToNextAttribute()
                    If reader.Value.Equals("xxx") Then
                        sType = "Newspaper"
                    End If
                End If

                ' After MoveToNextAttribute the reader sits on an attribute, so reader.Name here
                ' is the element name only for elements that were not matched above.
                If reader.Name = "Stacija" And reader.HasAttributes Then

                    sUrl = "empty"
                    sName = "empty"

                    ' The first two attributes are read and may be url and name in either order;
                    ' other attribute names are ignored.
                    reader.MoveToNextAttribute()
                    If reader.Name = "url" Then
                        sUrl = reader.Value
                    ElseIf reader.Name = "name" Then
                        sName = reader.Value
                    End If


                    ' With a single attribute this move fails and the reader stays on the same
                    ' attribute, so the other value stays "empty" and the entry is skipped.
                    reader.MoveToNextAttribute()
                    If reader.Name = "name" Then
                        sName = reader.Value
                    ElseIf reader.Name = "url" Then
                        sUrl = reader.Value
                    End If

                    ' An entry is built only when both url and name were found, for example
                    ' url="tv.xml" name="News" gives a tab "News" loading tv.xml from the start-up
                    ' folder.
                    If Not sUrl = "empty" And Not sName = "empty" Then
                        Dim NewTab As TabItem = New TabItem(sName)
                        myGridView = New RadGridView()
                        myGridView.Dock = DockStyle.Fill
                        myGridView.ThemeName = "Desert"
                        myGridView.EnableFiltering = False
                        myGridView.ReadOnly = True
                        myGridView.ShowGroupPanel = False


                        ' The grid is placed in the tab before its initializer runs, so errors
                        ' there still leave an empty tab visible.
                        If sType = "radio" Then
                            RadTabStripRadio.Items.Add(NewTab)
                            NewTab.ContentPanel.Controls.Add(myGridView)
                            GridViewRadioInitialized(myGridView, Application.StartupPath & "\" & sUrl)
                        ElseIf sType = "tv" Then
                            RadTabStripTV.Items.Add(NewTab)
                            NewTab.ContentPanel.Controls.Add(myGridView)
                            GridViewTVInitialized(myGridView, Application.StartupPath & "\" & sUrl)
                        ElseIf sType = "Newspaper" Then
                            RadTabStripNewsPaper.Items.Add(NewTab)
                            NewTab.ContentPanel.Controls.Add(myGridView)
                            GridViewNewsPaperInitialized(myGridView, Application.StartupPath & "\" & sUrl, sName)
                        End If

                    End If

                End If

            Loop

        End Using

        ' Adds the favorites submenus and the Organize item to the menu once the form is set up.
        DrawFavorities()
    End Sub
    ''' <summary>
    ''' Opens the stream-choice dialog modally; any error is shown as a warning.
    ''' </summary>
    Private Sub OpenStram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenStram.Click
        Try
            RadFormUserChoise.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Minimize hides the window; the tray icon and its Show item bring it back.
    ''' </summary>
    Private Sub RadButtonMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonMinimize.Click
        Hide()
    End Sub
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Show()
    End Sub
    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        Show()
    End Sub
    Private Sub HideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        Hide()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub
#Region "Not important"
    ''' <summary>
    ''' Gives this installation a persistent ID stored as the ID value under the HKLM OnlineMedia
    ''' key and sends it in a GET request. A new GUID is created only when the key does not yet
    ''' exist.
    ''' </summary>
    Private Sub TrackUsage()
        ' Opening and creating under HKLM needs write access to that hive; the same key also holds
        ' the Favorities subkeys.
        Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia", True)
        Dim a As String
        If rk Is Nothing Then
            rk = Registry.LocalMachine.CreateSubKey("SOFTWARE\OnlineMedia")
            a = Guid.NewGuid.ToString()
            rk.SetValue("ID", a)
        End If
        ' Read back after the optional write, so both new and existing keys give the stored ID.
        a = rk.GetValue("ID")
        rk.Close()
        Dim oRequest As System.Net.WebRequest


        'Create the request object
        oRequest = System.Net.WebRequest.Create("http://www.portal.example/tracking.php?GUID=" + a)
        'get a reference to the response
        Dim oResponse As System.Net.WebResponse = oRequest.GetResponse

        oResponse.Close()

    End Sub
    Private Sub ShowAdd()
        ' Fetches an image over HTTP and shows it in the ad box; the response stream is handed
        ' straight to Image.FromStream.
        PictureBoxAd.Image = System.Drawing.Image.FromStream(WebRequest.Create("http://portal.example/ad.php").GetResponse.GetResponseStream)
    End Sub
    Private Sub PictureBoxAd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxAd.Click
        System.Diagnostics.Process.Start("http://www.portal.example/advertisement.php")
    End Sub
    ''' <summary>
    ''' Formats each group header as its value followed by its row count, for example a group "News"
    ''' with 12 rows shows "News (12)".
    ''' </summary>
    Private Sub ChangeHeaders(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GroupSummaryEvaluationEventArgs)
        Try
            e.FormatString = e.Value + " (" + e.Group.RowCount.ToString + ")"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Plays a saved TV favorite: the menu item's text is the station and its tooltip holds the
    ''' URL, as set by DrawFavorities.
    ''' </summary>
    Private Sub TVFavoritiesClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mRTF As Telerik.WinControls.UI.RadMenuItem = CType(sender, Telerik.WinControls.UI.RadMenuItem)

        Try
            ' Playing a saved favorite leaves all three add-to-favorites buttons disabled, since
            ' the entry already exists in the registry.
            TVFavorities.Enabled = False
            PaperFavorieties.Enabled = False
            RadioFavorities.Enabled = False
            MPRadio.Close()
            Try
                RPRadio.Close()
            Catch ex As Exception
            End Try
            MPVideo.Close()
            MPVideo.Show()
            sCurrentUrl = mRTF.ToolTipText
            sCurrentStation = mRTF.Text
            MPVideo.MP.URL = mRTF.ToolTipText
            MPVideo.Text = mRTF.Text


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Plays a saved radio favorite; the tooltip holds the URL behind a four-character player tag
    ''' written by RadioFavorities_Click.
    ''' </summary>
    Private Sub RadioFavoritiesClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mRTF As Telerik.WinControls.UI.RadMenuItem = CType(sender, Telerik.WinControls.UI.RadMenuItem)

        Try
            TVFavorities.Enabled = False
            PaperFavorieties.Enabled = False
            RadioFavorities.Enabled = False
            MPRadio.Close()
            Try
                RPRadio.Close()
            Catch ex As Exception
            End Try
            MPVideo.Close()

            ' The first four characters are the tag, so "(mp)X" gives the URL "X"; a tooltip
            ' shorter than four characters throws and is reported in a message box.
            sCurrentUrl = mRTF.ToolTipText.ToString.Substring(4)
            sCurrentStation = mRTF.Text

            ' "(mp)" selects the MP-based radio form; any other tag, normally "(rp)", selects the
            ' RP-based one.
            If mRTF.ToolTipText.ToString.Substring(0, 4) = "(mp)" Then
                MPRadio.Show()
                MPRadio.MP.URL = mRTF.ToolTipText.ToString.Substring(4)
                MPRadio.Text = mRTF.Text
                bIsWMP = True
            Else
                RPRadio.Show()
                RPRadio.RP.Source = mRTF.ToolTipText.ToString.Substring(4)
                RPRadio.RP.DoPlay()
                RPRadio.Text = mRTF.Text
                bIsWMP = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a saved newspaper favorite in the newspaper form's browser, using the tooltip as the
    ''' address.
    ''' </summary>
    Private Sub NewspaperFavoritiesClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim mRTF As Telerik.WinControls.UI.RadMenuItem = CType(sender, Telerik.WinControls.UI.RadMenuItem)

            TVFavorities.Enabled = False
            PaperFavorieties.Enabled = False
            RadioFavorities.Enabled = False

            Newspaper.Show()
            sCurrentUrl = mRTF.ToolTipText
            sCurrentStation = mRTF.Text
            Newspaper.AxWebBrowser1.Navigate(mRTF.ToolTipText)
            Newspaper.Text = mRTF.Text

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' After the organize dialog closes, the menu is cleared and rebuilt so registry changes made
    ''' there appear.
    ''' </summary>
    Private Sub OrganizeFavoritiesClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            OrganizeFavorities.ShowDialog()
            ' Clearing first matters: DrawFavorities only adds items, so without it every submenu
            ' would appear twice.
            ClearFavorities()
            DrawFavorities()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Station name and URL of what was last opened, shared between the open handlers and the
    ''' add-to-favorites buttons.
    ''' </summary>
    Dim sCurrentUrl As Object
    Dim sCurrentStation As Object
    ''' <summary>
    ''' Saves the current station as a registry value named after the station with the URL as data;
    ''' saving a station name that already exists overwrites its URL.
    ''' </summary>
    Private Sub TVFavorities_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVFavorities.Click
        Dim rk As RegistryKey
        rk = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia\Favorities\TV", True)
        If rk Is Nothing Then
            rk = Registry.LocalMachine.CreateSubKey("SOFTWARE\OnlineMedia\Favorities\TV")
        End If
        rk.SetValue(sCurrentStation, sCurrentUrl)
        rk.Close()
        ' The button stays disabled until another TV row is opened, so the same station cannot be
        ' saved twice in a row.
        TVFavorities.Enabled = False
        ClearFavorities()
        DrawFavorities()
    End Sub
    ''' <summary>
    ''' True when the last radio was opened in the MP-based player; read only by
    ''' RadioFavorities_Click.
    ''' </summary>
    Dim bIsWMP As Boolean
    ''' <summary>
    ''' Saves the current radio station with its URL tagged "(mp)" or "(rp)" so
    ''' RadioFavoritiesClicked can reopen it in the same player.
    ''' </summary>
    Private Sub RadioFavorities_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioFavorities.Click
        Dim rk As RegistryKey
        rk = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia\Favorities\Radio", True)
        If rk Is Nothing Then
            rk = Registry.LocalMachine.CreateSubKey("SOFTWARE\OnlineMedia\Favorities\Radio")
        End If
        If bIsWMP = True Then
            rk.SetValue(sCurrentStation, "(mp)" + sCurrentUrl)
        Else
            rk.SetValue(sCurrentStation, "(rp)" + sCurrentUrl)
        End If

        rk.Close()
        RadioFavorities.Enabled = False
        ClearFavorities()
        DrawFavorities()
    End Sub
    Private Sub PaperFavorieties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaperFavorieties.Click
        Dim rk As RegistryKey
        rk = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia\Favorities\Newspaper", True)
        If rk Is Nothing Then
            rk = Registry.LocalMachine.CreateSubKey("SOFTWARE\OnlineMedia\Favorities\Newspaper")
        End If
        rk.SetValue(sCurrentStation, sCurrentUrl)
        rk.Close()
        PaperFavorieties.Enabled = False
        ClearFavorities()
        DrawFavorities()
    End Sub
    ''' <summary>
    ''' Builds a submenu for each of the TV, Radio and Newspaper registry keys that exists, with one
    ''' item per stored value, then always appends an Organize item. A category key that has not
    ''' been created yet gets no submenu.
    ''' </summary>
    Private Sub DrawFavorities()
        'TV
        Dim sProg As Telerik.WinControls.UI.RadMenuItem
        Dim rk As RegistryKey
        Dim sNames() As String
        Dim i As Integer
        Dim temp As Telerik.WinControls.UI.RadMenuItem

        ' Each item's text is the value name and its tooltip the stored data, which the click
        ' handlers read back as station and URL.
        rk = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia\Favorities\TV", True)
        If Not rk Is Nothing Then
            sProg = New Telerik.WinControls.UI.RadMenuItem("TV")
            sNames = rk.GetValueNames()
            ' For an empty key GetUpperBound is -1, so the loop adds no items but the empty
            ' submenu is still shown.
            For i = 0 To sNames.GetUpperBound(0)
                temp = New Telerik.WinControls.UI.RadMenuItem(sNames(i))
                temp.ToolTipText = rk.GetValue(sNames(i))
                AddHandler temp.Click, AddressOf TVFavoritiesClicked
                sProg.Items.Add(temp)
            Next
            Favorities1.Items.Add(sProg)
            rk.Close()
        End If
        'Radio
        rk = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia\Favorities\Radio", True)
        If Not rk Is Nothing Then
            sProg = New Telerik.WinControls.UI.RadMenuItem("Radio")
            sNames = rk.GetValueNames()
            For i = 0 To sNames.GetUpperBound(0)
                temp = New Telerik.WinControls.UI.RadMenuItem(sNames(i))
                temp.ToolTipText = rk.GetValue(sNames(i))
                AddHandler temp.Click, AddressOf RadioFavoritiesClicked
                sProg.Items.Add(temp)
            Next
            Favorities1.Items.Add(sProg)
            rk.Close()
        End If

        'Newspaper
        rk = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia\Favorities\Newspaper", True)
        If Not rk Is Nothing Then
            sProg = New Telerik.WinControls.UI.RadMenuItem("Newspaper")
            sNames = rk.GetValueNames()
            For i = 0 To sNames.GetUpperBound(0)
                temp = New Telerik.WinControls.UI.RadMenuItem(sNames(i))
                temp.ToolTipText = rk.GetValue(sNames(i))
                AddHandler temp.Click, AddressOf NewspaperFavoritiesClicked
                sProg.Items.Add(temp)
            Next
            Favorities1.Items.Add(sProg)
            rk.Close()
        End If


        'Organize.....
        sProg = New Telerik.WinControls.UI.RadMenuItem("Organize...")

        ' The Organize item is added last and is present even when no favorites exist.
        sProg.ToolTipText = "Organize favorities"
        AddHandler sProg.Click, AddressOf OrganizeFavoritiesClicked
        Favorities1.Items.Add(sProg)
    End Sub
    ''' <summary>
    ''' Empties the favorites menu so DrawFavorities can rebuild it from the registry.
    ''' </summary>
    Private Sub ClearFavorities()
        Dim i As Integer
        ' Items are removed from the end, so the indexes of the remaining items never shift during
        ' the loop.
        While Not Favorities1.Items.Count = 0
            i = Favorities1.Items.Count - 1
            Favorities1.Items.Remove(Favorities1.Items(i))
        End While
    End Sub
    ''' <summary>
    ''' Resizes every column of the resized grid to the form's width minus 260; a form 800 pixels
    ''' wide gives columns 540 wide.
    ''' </summary>
    Private Sub SizeChange(ByVal s As Object, ByVal e As System.EventArgs)
        Dim myGridView As RadGridView = s

        For Each col As GridViewColumn In myGridView.Columns
            ' The width is taken from the form, not from the grid, and is applied to hidden
            ' columns as well.
            col.Width = Me.Size.Width - 260
        Next
    End Sub
    ''' <summary>
    ''' Saves the window size for the next start and removes the tray icon as the form closes.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' When the window is minimized or maximized, RestoreBounds gives its normal-state size, so
        ' that is what Form1_Load restores.
        My.Settings.MainFormSize = If(Me.WindowState = FormWindowState.Normal, Me.Size, Me.RestoreBounds.Size)
        NotifyIcon1.Dispose()
    End Sub
    ''' <summary>
    ''' Opens the list-update dialog modally; tabs already built are not reloaded afterwards.
    ''' </summary>
    Private Sub RadButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonUpdate.Click
        UpdateLists.ShowDialog()
    End Sub
#End Region
#End Region
End Class
