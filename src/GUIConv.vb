''' <summary>
''' Holds one shared, settable decimal separator string, initially Nothing.
''' </summary>
Public Class GUIConv
    Public Shared DecimalSeparator As String

End Class
