''' <summary>
''' Declares the class fsend, which adds no fields, methods or events.
''' </summary>
Public Class fsend

End Class
