' Hosts a media player window whose size persists across runs in My.Settings.MySize, restored on
' load and stored and saved on closing. While it is open, the main form's TVFavorities control is
' enabled. Buttons copy the current item's source URL or reset the window size.
Imports System.Windows.Forms.Form

Public Class MPVideo
    Public sUrl As String
    Public sChannel As String
    Private Sub MP_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RadButtonURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonURL.Click
        MsgBox(MP.Ctlcontrols.currentItem.sourceURL + "   copied to clipboard")
        Clipboard.SetText(MP.Ctlcontrols.currentItem.sourceURL)
    End Sub

    Private Sub RadButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click
        Me.Size = New Size(800, 700)
    End Sub

    Private Sub MPVideo_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    Private Sub MPVideo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Size = My.Settings.MySize
        Form1.TVFavorities.Enabled = True

    End Sub

    Private Sub MPVideo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' RestoreBounds supplies the normal-state size when the window is minimized or maximized,
        ' so those sizes are never stored.
        My.Settings.MySize = If(Me.WindowState = FormWindowState.Normal, Me.Size, Me.RestoreBounds.Size)
        Form1.TVFavorities.Enabled = False
        ' This runs after MySize is set, so the saved file holds the normal (not minimized or
        ' maximized) size and the bound location.
        My.Settings.Save()

    End Sub
End Class
