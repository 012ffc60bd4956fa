''' <summary>
''' Declares a public class with no members of its own.
''' </summary>
Public Class Msg

End Class
