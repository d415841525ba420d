Partial Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' Load handler; it checks the assembly title reported by My.Application.Info.
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Application.Info.Title <> "" Then

        End If

    End Sub
End Class
