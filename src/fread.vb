''' <summary>
''' Declares the class fread, which adds no fields, methods or events.
''' </summary>
Public Class fread

End Class
