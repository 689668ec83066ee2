''' <summary>
''' Shared constants: the largest finite Double and its negation, DEFAULT_TMO, and single-bit masks
''' for a questionable-status value and for its modulation bits.
''' </summary>
Public Class APSINConst
    ''' <summary>
    ''' This is the largest finite Double, not Double.PositiveInfinity, so it stays an ordinary
    ''' number in arithmetic and comparisons.
    ''' </summary>
    Public Const POW_POSINF As Double = Double.MaxValue
    Public Const POW_NEGINF As Double = -Double.MaxValue
    Public Const DEFAULT_TMO As UInteger = 2000
End Class

Public Class QUESflags
    ''' <summary>
    ''' Single-bit masks to AND against a questionable-status value.
    ''' </summary>
    Public Const MODulation As Integer = &H80
    Public Const POW As Integer = &H8
    Public Const FREQ As Integer = &H20
End Class

''' <summary>
''' Each mask is a distinct bit from &amp;H1 to &amp;H20, so several can be joined with Or and each
''' tested with And.
''' </summary>
Public Class QUES_MODflags
    Public Const FM_SENS_MAX As Integer = &H1
    Public Const FM_SENS_MIN As Integer = &H2
    Public Const PM_SENS_MAX As Integer = &H4
    Public Const PM_SENS_MIN As Integer = &H8
    Public Const AM_POW_MAX As Integer = &H10
    Public Const AM_POW_MIN As Integer = &H20
End Class
