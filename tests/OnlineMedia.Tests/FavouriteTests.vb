Imports Microsoft.Win32
Imports Telerik.WinControls.UI

''' <summary>
''' Runs in the Program collection, whose fixture exits the application once its tests are done;
''' tests run one at a time, so the program's default form instances carry over from test to test.
''' </summary>
<Collection("Program")>
Public Class FavouriteTests
    ''' <summary>
    ''' Registry key under HKLM with one subkey per kind of favourite (TV, Radio), each value named
    ''' by the station and holding its address.
    ''' </summary>
    Private Const Favourites As String = "SOFTWARE\OnlineMedia\Favorities"

    Private Shared Function Menu(ByVal form As Global.OnlineMedia.Form1) As List(Of String)
        ' Texts of the favourites menu's top-level items, in order; each kind's stations hang
        ' below its item.
        Return form.Favorities1.Items.Select(Function(i) i.Text).ToList()
    End Function

    <Fact>
    Public Sub AddingTvAndRadioFavouritesSavesThemAndRebuildsTheMenu()
        Ui.Run(Sub()
                   ' Passing False makes the delete do nothing when the key is absent, so the test
                   ' starts with no favourites either way.
                   Registry.LocalMachine.DeleteSubKeyTree(Favourites, False)
                   Dim form = Ui.MainForm()
                   Dim tv = Ui.Grids(form.RadTabStripTV)(0)
                   Ui.SelectStation(tv, "World Desk")
                   Ui.DoubleClick(tv)
                   Ui.Raise(form, "TVFavorities_Click", form.TVFavorities)
                   Dim radio = Ui.Grids(form.RadTabStripRadio)(0)
                   Ui.SelectStation(radio, "Oslo Jazz")
                   Ui.DoubleClick(radio)
                   Ui.Raise(form, "RadioFavorities_Click", form.RadioFavorities)

                   Assert.Equal("mms://tv.example/world-desk", Registry.LocalMachine.OpenSubKey(Favourites & "\TV").GetValue("World Desk"))
                   ' Media-player radio stations are stored with the (mp) prefix ahead of the
                   ' address, while the TV entry above is stored bare.
                   Assert.Equal("(mp)mms://radio.example/oslo-jazz", Registry.LocalMachine.OpenSubKey(Favourites & "\Radio").GetValue("Oslo Jazz"))
                   ' After the adds the menu is rebuilt with one item per kind that has entries,
                   ' then Organize....
                   Assert.Equal({"TV", "Radio", "Organize..."}, Menu(form))
                   Dim entry = form.Favorities1.Items(0).Items.Single()
                   Assert.Equal("World Desk", entry.Text)
                   ' Each station entry carries its address as the tooltip.
                   Assert.Equal("mms://tv.example/world-desk", entry.ToolTipText)
                   ' Once the playing TV station has been added, its favourites button is
                   ' disabled.
                   Assert.False(form.TVFavorities.Enabled)
                   ' The player windows are default instances that later tests reuse, so they are
                   ' closed here.
                   Ui.Forms.MPRadio.Close()
                   Ui.Forms.MPVideo.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RadioFavouriteForTheMediaPlayerPlaysTheAddressAfterItsPrefix()
        Ui.Run(Sub()
                   Registry.LocalMachine.DeleteSubKeyTree(Favourites, False)
                   Registry.LocalMachine.CreateSubKey(Favourites & "\Radio").SetValue("Jazz", "(mp)mms://radio.example/jazz")
                   Dim form = Ui.MainForm()
                   ' The main form may still be open from an earlier test with its old menu, so
                   ' the menu is cleared and drawn again from the registry seeded above.
                   Ui.Raise(form, "ClearFavorities", Nothing)
                   Ui.Raise(form, "DrawFavorities", Nothing)
                   Assert.Equal({"Radio", "Organize..."}, Menu(form))
                   Dim jazz = form.Favorities1.Items(0).Items.Single()
                   ' The menu entry is passed as the sender; the radio window must get the address
                   ' without its (mp) prefix.
                   Ui.Raise(form, "RadioFavoritiesClicked", jazz)
                   Assert.True(Ui.Forms.MPRadio.Visible)
                   Assert.Equal("mms://radio.example/jazz", Ui.Forms.MPRadio.MP.URL)
                   Assert.Equal("Jazz", Ui.Forms.MPRadio.Text)
                   Ui.Forms.MPRadio.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Seeds two TV favourites and no Radio key, then shows the organizer and pumps messages so
    ''' that its load can fill both grids from the registry.
    ''' </summary>
    Private Shared Function OpenOrganizer() As Global.OnlineMedia.OrganizeFavorities
        Registry.LocalMachine.DeleteSubKeyTree(Favourites, False)
        Dim tv = Registry.LocalMachine.CreateSubKey(Favourites & "\TV")
        tv.SetValue("One", "mms://tv.example/one")
        tv.SetValue("Two", "mms://tv.example/two")
        Dim organizer = Ui.Forms.OrganizeFavorities
        organizer.Show()
        Ui.Pump()
        Return organizer
    End Function

    Private Shared Function Row(ByVal grid As RadGridView, ByVal name As String) As GridViewDataRowInfo
        ' The shared Equals compares the cell value as an object, so a cell holding Nothing does
        ' not throw.
        Return grid.Rows.Single(Function(r) Equals(r.Cells(0).Value, name))
    End Function

    <Fact>
    Public Sub OrganizeSaveWritesEditedRowsAndDropsDeletedOnes()
        Ui.Run(Sub()
                   Dim organizer = OpenOrganizer()
                   Assert.Equal(2, organizer.RadGridViewTV.Rows.Count)
                   Assert.Equal(0, organizer.RadGridViewRadio.Rows.Count)
                   Row(organizer.RadGridViewTV, "One").Cells(1).Value = "mms://tv.example/first"
                   Row(organizer.RadGridViewTV, "Two").Delete()
                   ' A row added with no address is saved as an empty string, as checked below.
                   organizer.RadGridViewTV.Rows.Add("Three", Nothing)
                   organizer.RadGridViewTV.Rows.Add("Four", "mms://tv.example/four")
                   ' Save writes the grid's rows back, so the deleted row must be gone from the
                   ' registry.
                   organizer.RadButtonSave.PerformClick()
                   Dim tv = Registry.LocalMachine.OpenSubKey(Favourites & "\TV")
                   ' Names are sorted so the check does not rest on the order in which the key
                   ' lists them.
                   Assert.Equal({"Four", "One", "Three"}, tv.GetValueNames().OrderBy(Function(n) n))
                   Assert.Equal("mms://tv.example/first", tv.GetValue("One"))
                   Assert.Equal("", tv.GetValue("Three"))
                   ' The Radio key must exist after saving, though empty, or OpenSubKey would
                   ' return Nothing here.
                   Assert.Equal(0, Registry.LocalMachine.OpenSubKey(Favourites & "\Radio").GetValueNames().Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub OrganizeCancelLeavesTheFavouritesAsTheyWere()
        Ui.Run(Sub()
                   Dim organizer = OpenOrganizer()
                   Row(organizer.RadGridViewTV, "One").Cells(1).Value = "mms://tv.example/first"
                   Row(organizer.RadGridViewTV, "Two").Delete()
                   ' Cancel writes nothing back, so the grid edits are dropped.
                   organizer.RadButtonCancel.PerformClick()
                   Dim tv = Registry.LocalMachine.OpenSubKey(Favourites & "\TV")
                   Assert.Equal("mms://tv.example/one", tv.GetValue("One"))
                   Assert.Equal("mms://tv.example/two", tv.GetValue("Two"))
               End Sub)
    End Sub
End Class
