''' <summary>
''' Declares the class Ajuda, with no members or behavior of its own.
''' </summary>
Public Class Ajuda

End Class
