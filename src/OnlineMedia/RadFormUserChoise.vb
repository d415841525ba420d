''' <summary>
''' Opens a media address typed by the user in MPVideo. The button and the Enter key in the text box
''' each show MPVideo, set MP.URL to the text and close this dialog.
''' </summary>
Public Class RadFormUserChoise
    Dim player As String = "wmp"
    Private Sub RadButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click

            MPVideo.Show()
            MPVideo.MP.URL = RadTextBox1.Text

            Me.Text = "User Choise"

            Me.Close()

    End Sub

    Private Sub RadTextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadTextBox1.KeyPress
        ' Only Enter opens the address; any other key types normally.
        If e.KeyChar = ChrW(Keys.Enter) Then

            MPVideo.Show()
            MPVideo.MP.URL = RadTextBox1.Text

            Me.Text = "User Choise"

            Me.Close()
        End If
    End Sub

End Class
