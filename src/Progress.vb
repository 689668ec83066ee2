''' <summary>
''' Public data holder for Bytes and Lines; the constructor sets a to zero.
''' </summary>
Public Class Progress
    Public a As Double
    Public Bytes As Integer
    Public Lines As Integer
   Sub New()
        a = 0
    End Sub
End Class
