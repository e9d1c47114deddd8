''' <summary>
''' Only the designer file gives this form content: its size and title, with no controls.
''' </summary>
Public Class Form1

End Class
