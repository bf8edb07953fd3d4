''' <summary>
''' Declares the TA03B class; this declaration holds no fields, methods or events.
''' </summary>
Public Class TA03B

End Class
