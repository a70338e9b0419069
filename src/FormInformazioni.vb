''' <summary>
''' Declares no members; the menu's about entry shows it as a modal dialog.
''' </summary>
Public Class FormInformazioni

End Class
