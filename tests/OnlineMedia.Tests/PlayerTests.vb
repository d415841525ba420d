''' <summary>
''' Drives the main window's station grids and the player dialogs as a user would. It checks that a
''' double-clicked row opens the matching window with the row's address and name, and that an
''' address typed into the stream dialog plays when Enter is pressed. It also checks that closing
''' the newspaper and video windows stores their size, or size and place, in the settings. Each test
''' closes the window it opened, because these default form instances are shared by the whole
''' Program collection.
''' </summary>
<Collection("Program")>
Public Class PlayerTests

    <Fact>
    Public Sub DoubleClickOnATvRowPlaysItInTheVideoWindow()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   ' The first grid is the station list of the first tab.
                   Dim grid = Ui.Grids(form.RadTabStripTV)(0)
                   Ui.SelectStation(grid, "World Desk")
                   Ui.DoubleClick(grid)
                   Dim video = Ui.Forms.MPVideo
                   Assert.True(video.Visible)
                   Assert.Equal("mms://tv.example/world-desk", video.MP.URL)
                   Assert.Equal("World Desk", video.Text)
                   ' Playing a station enables the favourites button for its kind.
                   Assert.True(form.TVFavorities.Enabled)
                   video.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnARadioRowForTheMediaPlayerPlaysItThere()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   Dim grid = Ui.Grids(form.RadTabStripRadio)(0)
                   Ui.SelectStation(grid, "Oslo Jazz")
                   Ui.DoubleClick(grid)
                   Dim radio = Ui.Forms.MPRadio
                   Assert.True(radio.Visible)
                   Assert.Equal("mms://radio.example/oslo-jazz", radio.MP.URL)
                   Assert.Equal("Oslo Jazz", radio.Text)
                   Assert.True(form.RadioFavorities.Enabled)
                   radio.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnANewspaperRowOpensItsPage()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   Dim grid = Ui.Grids(form.RadTabStripNewsPaper)(0)
                   Ui.SelectStation(grid, "Evening Post")
                   Ui.DoubleClick(grid)
                   Dim paper = Ui.Forms.Newspaper
                   Assert.True(paper.Visible)
                   ' The browser control's Text is expected to hold the page address.
                   Assert.Equal("http://post.example/", paper.AxWebBrowser1.Text)
                   Assert.Equal("Evening Post", paper.Text)
                   Assert.True(form.PaperFavorieties.Enabled)
                   ' Closing runs Newspaper_FormClosing, which writes NewspaperSize and saves the
                   ' settings, so the size set here must come back from the settings.
                   paper.Size = New System.Drawing.Size(420, 380)
                   paper.Close()
                   Assert.Equal(New System.Drawing.Size(420, 380), Global.OnlineMedia.My.MySettings.Default.NewspaperSize)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenStreamPlaysTheTypedAddressOnEnter()
        Ui.Run(Sub()
                   Dim dialog = Ui.Forms.RadFormUserChoise
                   dialog.Show()
                   dialog.RadTextBox1.Text = "mms://stream.example/live"
                   ' OnKeyPress is protected, so it is called through reflection with an Enter key
                   ' press, as typing Enter would raise it.
                   dialog.RadTextBox1.GetType().GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dialog.RadTextBox1, New Object() {New KeyPressEventArgs(ChrW(Keys.Enter))})
                   Ui.Pump()
                   ' Enter disposes the dialog and plays the address in the video window.
                   Assert.True(dialog.IsDisposed)
                   Assert.True(Ui.Forms.MPVideo.Visible)
                   Assert.Equal("mms://stream.example/live", Ui.Forms.MPVideo.MP.URL)
                   Ui.Forms.MPVideo.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub VideoWindowCopiesItsAddressAndKeepsItsPlace()
        Ui.Run(Sub()
                   Dim video = Ui.Forms.MPVideo
                   video.Show()
                   video.MP.URL = "mms://tv.example/hits"
                   ' The button shows a message box; the helper presses OK and returns all of the
                   ' box's string fields joined by spaces, which is why Contains is used below.
                   Dim said As String = Ui.AnswerMessageBox(Sub() video.RadButtonURL.PerformClick())
                   Assert.Contains("mms://tv.example/hits   copied to clipboard", said)
                   Assert.Equal("mms://tv.example/hits", Clipboard.GetText())
                   video.Size = New System.Drawing.Size(440, 360)
                   video.Location = New System.Drawing.Point(30, 40)
                   video.Close()
                   Assert.Equal(New System.Drawing.Size(440, 360), Global.OnlineMedia.My.MySettings.Default.MySize)
                   Assert.Equal(New System.Drawing.Point(30, 40), Global.OnlineMedia.My.MySettings.Default.VideoLocation)
               End Sub)
    End Sub
End Class
