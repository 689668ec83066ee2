''' <summary>
''' Gives each connection kind a display text and an integer code, and keeps device limits for
''' frequency, power, dwell, delay, list length and time in one structure. Calling update raises
''' UpdateSettings so handlers can reread those limits.
''' </summary>
Public Class APSINconntype

    Public Const LAN_CONN_TEXT As String = "LAN"
    Public Const VISA_CONN_TEXT As String = "GPIB"
    Public Const NI_VISA_CONN_TEXT As String = "NI-VISA"
    Public Const USB_CONN_TEXT As String = "USB"

    ''' <summary>
    ''' Each code pairs with the text constant of the same prefix, so 0 is LAN and 3 is USB.
    ''' </summary>
    Public Const LAN_CONN As Integer = 0
    Public Const VISA_CONN As Integer = 1
    Public Const NI_VISA_CONN As Integer = 2
    Public Const USB_CONN As Integer = 3

End Class

Public Class APSINsettings
    '
    ' This class is the main class used for load information
    '
    Public Structure DEVICE_SETTINGS

        Public FREQ_MIN As Double

        Public FREQ_MAX As Double

        Public POW_MIN As Double

        Public POW_MAX As Double

        Public POW_STEP As Double

        Public DWEL_DEL_MIN As Double

        Public DWEL_DEL_MIN_PE As Double

        Public DWEL_MIN As Double

        Public DWEL_MAX As Double

        Public DEL_MIN As Double

        Public DEL_MAX As Double

        Public LIST_LEN_MAX As Integer

        Public TIME_DEL_POW_DEF As Integer
        Public TIME_DWEL_MIN As Integer
        Public TIME_DEL_DEF As Integer
        Public TIME_MAX As Integer
    End Structure

    ' settings list 
    Public range_settings As APSINsettings.DEVICE_SETTINGS

    ' handlers area
    Public Event UpdateSettings()

    ''' <summary>
    ''' Only raises the event and leaves range_settings as it is, so fill the limits in first and
    ''' then call this.
    ''' </summary>
    Public Sub update()
        RaiseEvent UpdateSettings()
    End Sub

End Class
