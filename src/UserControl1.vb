''' <summary>
''' Declares a user control class that adds no members or behavior here.
''' </summary>
Public Class UserControl1

End Class
