Imports Telerik.WinControls.UI

<Collection("Program")>
Public Class UpdateTests

    <Fact>
    Public Sub UpdateListsDownloadsEveryListedFileAndCloses()
        Ui.Run(Sub()
                   ' radio.xml is emptied first; afterwards it must hold its old bytes again,
                   ' which shows it was downloaded and written over.
                   Dim list As String = IO.Path.Combine(Application.StartupPath, "radio.xml")
                   Dim current As Byte() = IO.File.ReadAllBytes(list)
                   IO.File.WriteAllText(list, "<List />")
                   ' The bar must reach this count: one progress step for each non-empty line of
                   ' the update list.
                   Dim listed As Integer = New Net.WebClient().DownloadString("http://www.lists-host.example/UpdateList.txt").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Length
                   Dim dialog = Ui.Forms.UpdateLists
                   Dim bar As RadProgressBar = Nothing
                   ' Showing the dialog starts the downloads, which end in a message box that the
                   ' helper answers.
                   Dim said As String = Ui.AnswerMessageBox(Sub()
                                                                dialog.Show()
                                                                bar = dialog.Controls.OfType(Of RadProgressBar)().Single()
                                                            End Sub)
                   Assert.Contains("Changes in lists will be available next time you start OnlineMedia", said)
                   Dim until As DateTime = DateTime.Now.AddSeconds(5)
                   ' The dialog closes after its message, so the test waits up to five seconds for
                   ' it to be disposed.
                   While Not dialog.IsDisposed AndAlso DateTime.Now < until
                       Ui.Pump(100)
                   End While
                   Assert.True(dialog.IsDisposed)
                   Assert.Equal(listed, bar.Maximum)
                   Assert.Equal(listed, bar.Value1)
                   Assert.Equal(current, IO.File.ReadAllBytes(list))
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateListsSaysWhyAndClosesWhenTheListHostCannotBeReached()
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' A proxy at port 1 on the local machine makes every request fail; Finally restores the
        ' old proxy for later tests.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
        Try
            Ui.Run(Sub()
                       Dim dialog = Ui.Forms.UpdateLists
                       Dim said As String = Ui.AnswerMessageBox(AddressOf dialog.Show)
                       Assert.NotNull(said)
                       ' The message must explain the failure instead of giving the success text.
                       Assert.DoesNotContain("Changes in lists", said)
                       Ui.Pump(1500)
                       Assert.True(dialog.IsDisposed)
                   End Sub)
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    <Fact>
    Public Sub DownloadSkipsANameThatLeavesTheProgramFolder()
        Ui.Run(Sub()
                   ' A path one level above the program folder, which download must not create.
                   Dim outside As String = IO.Path.GetFullPath(IO.Path.Combine(Application.StartupPath, "..", "outside.xml"))
                   Dim update As New Global.OnlineMedia.UpdateProgressBar()
                   ' download advances this bar, so it needs one even outside a dialog.
                   update.pb = New RadProgressBar()
                   update.download("..\outside.xml")
                   Assert.False(IO.File.Exists(outside))
                   ' The skipped name still counts as one step.
                   Assert.Equal(1, update.pb.Value1)
               End Sub)
    End Sub
End Class
