''' <summary>
''' Declares the PEP03 class with an empty body: no fields or methods.
''' </summary>
Public Class PEP03

End Class
