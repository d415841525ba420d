Public Class Newspaper

    Private Sub Newspaper_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Size is restored by hand here and stored on closing, while the location comes from the
        ' NewspaperLoacation binding.
        Me.Size = My.Settings.NewspaperSize
    End Sub

    Private Sub Newspaper_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.NewspaperSize = Me.Size
        My.Settings.Save()
    End Sub
End Class
