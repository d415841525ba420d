Imports System.Data.SqlClient
Imports Telerik.WinControls.UI
''' <summary>
''' Form1.RadioFavorities is usable only while this form is open: Load enables it and FormClosing
''' turns it off again.
''' </summary>
Public Class RPRadio

    Private Sub RPRadio_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.RadioFavorities.Enabled = False
    End Sub
    Private Sub RPRadio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Form1.RadioFavorities.Enabled = True

    End Sub

End Class
