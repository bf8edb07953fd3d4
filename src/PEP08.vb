''' <summary>
''' Declares the PEP08 class with no members of its own.
''' </summary>
Public Class PEP08

End Class
