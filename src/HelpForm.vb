''' <summary>
''' Form with no code of its own; help windows open over it.
''' </summary>
Public Class HelpForm

End Class
