''' <summary>
''' Declares a public class with no members and no behavior of its own.
''' </summary>
Public Class PageSource

End Class
