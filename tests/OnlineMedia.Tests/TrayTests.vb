''' <summary>
''' Checks that the main window hides into the tray through its minimize button or the tray menu's
''' Hide item, and comes back on a double-click of the tray icon or through the Show item.
''' </summary>
<Collection("Program")>
Public Class TrayTests

    <Fact>
    Public Sub TrayHidesAndShowsTheWindow()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   Ui.Raise(form, "RadButtonMinimize_Click", form.RadButtonMinimize)
                   Assert.False(form.Visible)
                   Ui.Raise(form, "NotifyIcon1_MouseDoubleClick", form.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                   Assert.True(form.Visible)
                   form.HideToolStripMenuItem.PerformClick()
                   Assert.False(form.Visible)
                   form.ShowToolStripMenuItem.PerformClick()
                   Assert.True(form.Visible)
               End Sub)
    End Sub
End Class
