' Converts between strings and numbers, booleans and quoted SCPI strings. The Double paths share
' one NumberFormatInfo that the shared constructor fixes to a '.' decimal separator with no
' grouping before any member runs, so those results do not depend on the machine culture; the
' integer parsers take no provider.
Option Strict Off
Option Explicit On
Imports ElbeNo.GUIConv

Public Class APConv

    Public Shared DecimalSeparator As String = "."
    Private Shared provider As New Globalization.NumberFormatInfo

    Shared Sub New()
        provider.NumberDecimalSeparator = "."
        provider.NumberGroupSeparator = ""
        provider.NumberGroupSizes = {0}
    End Sub
    Public Shared Function StrToD(ByVal Str As String) As Double
        ' Any parse failure, including Nothing, is caught and gives 0.
        Dim Value As Double = 0
        Try
            Value = Double.Parse(Str, provider)
        Catch ex As Exception
        End Try
        Return Value
    End Function
    Public Shared Function TryStrToD(ByVal Str As String, ByRef D As Double) As Boolean
        ' NumberStyles.Float allows sign, exponent and '.', but no group separator, so "1e3" gives
        ' 1000 while "1,000" returns False.
        Return Double.TryParse(Str, Globalization.NumberStyles.Float, provider, D)
    End Function
    Public Shared Function StrToI32(ByVal Str As String) As Integer
        Dim Value As Integer = 0
        Int32.TryParse(Str, Value)
        Return Value
    End Function
    Public Shared Function StrToUI16(ByVal Str As String) As UInt16
        Dim Value As UInt16 = 0
        UInt16.TryParse(Str, Value)
        Return Value
    End Function
    Public Shared Function StrToB(ByVal Str As String) As Boolean
        Str = Str.Trim
        ' Only exact upper-case OFF/ON and 0/1 are mapped here; other text goes to Boolean.Parse,
        ' which throws unless it is True or False in any letter case.
        If Str = "OFF" Or Str = "0" Then Return 0
        If Str = "ON" Or Str = "1" Then Return 1
        Return Boolean.Parse(Str)
    End Function

    Public Shared Function ScpiStrToStr(ByVal Str As String) As String
        If Str(0) = Chr(34) Then Str = Str.Remove(0, 1) ' remove the first "
        If Str(Str.Length - 1) = Chr(34) Then Str = Str.Remove(Str.Length - 1, 1) ' remove the last "
        Return Str
    End Function
    Public Shared Function StrToScpiStr(ByVal str As String) As String
        Return Chr(34) + str + Chr(34)
    End Function
    Public Shared Function ToStr(ByVal Value As Double) As String
        Return Value.ToString(provider)
    End Function
    Public Shared Function ToStr(ByVal Value As Integer) As String
        Return Value.ToString(provider)
    End Function
    Public Shared Function ToStrReal(ByVal Value As Double) As String
        Return Value.ToString("F3", provider)
    End Function
End Class
