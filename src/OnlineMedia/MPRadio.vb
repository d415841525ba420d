''' <summary>
''' Enables the main form's RadioFavorities control while this window is loaded, and disables it
''' again when the window closes.
''' </summary>
Public Class MPRadio

    Private Sub MPRadio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.RadioFavorities.Enabled = False
    End Sub

    Private Sub MPRadio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.RadioFavorities.Enabled = True
    End Sub
End Class
