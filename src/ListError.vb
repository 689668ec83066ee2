' Collects up to ten error messages and shows them in one message box; any further adds only mark
' an overflow.
Imports System.Windows.Forms

Public Class ListError

    Const ERR_CNT_MAX = 10
    Private Shared NL As String = Environment.NewLine

    Private errMsg(ERR_CNT_MAX) As String
    Private errCnt As Integer

    Sub New()
        Clear()
    End Sub

    Sub Clear()
        errCnt = 0
    End Sub

    ''' <summary>
    ''' errCnt stops at ERR_CNT_MAX + 1 to flag overflow: after twelve adds it is 11, the first ten
    ''' messages are kept, and Add returns True.
    ''' </summary>
    Function Add(ByVal Msg As String) As Boolean
        If (errCnt < ERR_CNT_MAX) Then
            errMsg(errCnt) = Msg
            errCnt += 1
        ElseIf (errCnt = ERR_CNT_MAX) Then
            errCnt = ERR_CNT_MAX + 1
        End If

        Return hasOv()
    End Function

    Function hasErr() As Boolean
        Return (errCnt > 0)
    End Function

    Function hasOv() As Boolean
        Return (errCnt > ERR_CNT_MAX)
    End Function

    Sub Show(ByVal Msg As String)
        If hasErr() Then
            Dim Txt As String = getText(Msg)
            MsgBox("List Editor " & Txt, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Function getText(ByVal Msg As String) As String
        Dim Txt As String = Msg, i As Integer

        ' With no errors, the range 0 to -1 makes no pass; otherwise at most ten lines are added.
        For i = 0 To System.Math.Min(errCnt - 1, (ERR_CNT_MAX - 1))
            Txt &= NL & " - " & errMsg(i)
        Next

        If hasOv() Then
            Txt &= NL & "(Max " & APConv.ToStr(ERR_CNT_MAX) & " errors shown)"
        End If

        Return Txt
    End Function


End Class
