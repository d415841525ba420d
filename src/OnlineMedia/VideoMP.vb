''' <summary>
''' Declares VideoMP; its body defines no members or event handlers.
''' </summary>
Public Class VideoMP

End Class
