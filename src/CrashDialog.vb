''' <summary>
''' Declares a form class whose body has no members or handlers.
''' </summary>
Public Class CrashDialog

End Class
