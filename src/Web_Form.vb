''' <summary>
''' Declares a public class with no members, so it only has what it inherits from Object.
''' </summary>
Public Class Web_Form

End Class
