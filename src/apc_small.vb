Imports System.ComponentModel

''' <summary>
''' Numeric entry field of the tabs: one digit per position, a decimal point, an optional sign and
''' unit. A digit is stepped by its weight (with carry) by clicking above or below it, or with the
''' Up/Down keys once it is selected; a selected digit is overwritten by typing 0-9, and '+'/'-'
''' set the sign. A user edit is held within MinVal..MaxVal (AllowOverrun wraps a step around);
''' SetVal holds its value only within what the digits (and a sign, if shown) can show, as the
''' program clamps its values itself after it changes a range. SetVal(x, True) sets x silently; a
''' user edit or SetVal(x, False) raises ValueChanged once.
''' </summary>
<DefaultEvent("ValueChanged")>
Public Class apc_small
    Inherits UserControl

    Public Event ValueChanged()

    Private _val, _max, _min, _minStep As Double
    Private _dInt As Integer = 3, _dFrac As Integer = 0
    Private _showUnit, _useSign, _group As Boolean
    Private _unit As String = ""
    Private sel As Integer = Integer.MinValue  ' exponent of the selected digit
    Private cells As New List(Of KeyValuePair(Of Integer, Rectangle)) ' exponent (or SIGN) -> digit box
    Private Const SIGN As Integer = Integer.MaxValue
    Private digitFont As Font
    Private unitRect As Rectangle
    Private WithEvents holdTimer As New Timer With {.Interval = 100}
    Private holdExp, holdDir, holdTicks As Integer

    Public Sub New()
        _max = 100
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
        Reshape()
    End Sub

    Public Property AllowOverrun As Boolean
    ''' <summary>Timer ticks (100 ms) a step button is held before the step repeats.</summary>
    Public Property HoldDelay As Integer = 5

    Public Property MaxVal As Double
        Get
            Return _max
        End Get
        Set(value As Double)
            _max = value
        End Set
    End Property

    Public Property MinVal As Double
        Get
            Return _min
        End Get
        Set(value As Double)
            _min = value
        End Set
    End Property

    ''' <summary>Smallest step and resolution of the value; 0 means the weight of the last digit.</summary>
    Public Property MinStep As Double
        Get
            Return _minStep
        End Get
        Set(value As Double)
            _minStep = value
        End Set
    End Property

    Public Property DigitsInt As Integer
        Get
            Return _dInt
        End Get
        Set(value As Integer)
            _dInt = Math.Max(1, value)
            Reshape()
        End Set
    End Property

    Public Property DigitsFrac As Integer
        Get
            Return _dFrac
        End Get
        Set(value As Integer)
            _dFrac = Math.Max(0, value)
            Reshape()
        End Set
    End Property

    Public Property ShowUnit As Boolean
        Get
            Return _showUnit
        End Get
        Set(value As Boolean)
            _showUnit = value
            Reshape()
        End Set
    End Property

    Public Property UnitLabel As String
        Get
            Return _unit
        End Get
        Set(value As String)
            _unit = If(value, "")
            Reshape()
        End Set
    End Property

    Public Property UseSign As Boolean
        Get
            Return _useSign
        End Get
        Set(value As Boolean)
            _useSign = value
            Reshape()
        End Set
    End Property

    ''' <summary>Leaves a gap between groups of three integer digits.</summary>
    Public Property DigitGroup As Boolean
        Get
            Return _group
        End Get
        Set(value As Boolean)
            _group = value
            Reshape()
        End Set
    End Property

    Public Function GetVal() As Double
        Return _val
    End Function

    Public Sub SetVal(ByVal value As Double, ByVal quiet As Boolean)
        ApplyValue(value, Not quiet, False)
    End Sub

    Protected Overridable Sub OnValueChanged()
        RaiseEvent ValueChanged()
    End Sub

    Private Sub ApplyValue(ByVal value As Double, ByVal raise As Boolean, Optional ByVal clamp As Boolean = True)
        If Double.IsNaN(value) Then Exit Sub
        Dim res = If(_minStep > 0, _minStep, 10.0 ^ -_dFrac)
        value = Math.Round(Math.Round(value / res) * res, Math.Min(15, _dFrac + 3))
        If clamp Then
            value = Math.Max(_min, Math.Min(_max, value))
        Else ' within what the digits show, below zero only with a sign
            Dim shown = Math.Round(10.0 ^ _dInt - res, Math.Min(15, _dFrac + 3))
            value = Math.Max(If(_useSign, -shown, 0), Math.Min(shown, value))
        End If
        Dim changed = value <> _val
        _val = value
        Invalidate()
        If changed And raise Then OnValueChanged()
    End Sub

    ''' <summary>Steps the digit of weight 10^exponent up (dir 1) or down (dir -1), as a user edit.</summary>
    Public Sub StepDigit(ByVal exponent As Integer, ByVal dir As Integer)
        Dim v = _val + dir * Math.Max(10.0 ^ exponent, _minStep)
        If AllowOverrun And _max > _min Then
            If v > _max Then v -= _max - _min
            If v < _min Then v += _max - _min
        End If
        ApplyValue(v, True)
    End Sub

    ''' <summary>Overwrites the digit of weight 10^exponent with d, as a user edit.</summary>
    Public Sub TypeDigit(ByVal exponent As Integer, ByVal d As Integer)
        Dim a = Math.Abs(_val)
        Dim old = Math.Floor(Math.Round(a / 10.0 ^ exponent, 6)) Mod 10
        Dim v = a + (d - old) * 10.0 ^ exponent
        ApplyValue(If(_val < 0, -v, v), True)
    End Sub

    ''' <summary>Lays the control out again after its digits, unit or size changed.</summary>
    Public Sub Reshape()
        cells.Clear()
        If Width < 8 Or Height < 8 Then Exit Sub
        ' Widths in units of one digit at a 20 px font, then scaled to fit the control.
        Dim units As New List(Of KeyValuePair(Of Integer, Single))
        If _useSign Then units.Add(New KeyValuePair(Of Integer, Single)(SIGN, 1))
        For e = _dInt - 1 To -_dFrac Step -1
            units.Add(New KeyValuePair(Of Integer, Single)(e, 1))
            If e = 0 And _dFrac > 0 Then units.Add(New KeyValuePair(Of Integer, Single)(Integer.MinValue, 0.5))
            If _group And e > 0 And e Mod 3 = 0 Then units.Add(New KeyValuePair(Of Integer, Single)(Integer.MinValue, 0.35))
        Next
        Dim unitW = If(_showUnit And _unit <> "", TextRenderer.MeasureText(_unit, Font).Width + 4, 0)
        Dim total = units.Sum(Function(u) u.Value)
        Dim cw = CInt(Math.Max(4, Math.Min((Width - unitW - 4) / total, Height * 0.4)))
        If digitFont IsNot Nothing Then digitFont.Dispose()
        digitFont = New Font(FontFamily.GenericMonospace, cw * 1.3F, FontStyle.Bold, GraphicsUnit.Pixel)
        Dim h = digitFont.Height, top = (Height - h) \ 2, x = 2.0F
        For Each u In units
            If u.Key <> Integer.MinValue Then cells.Add(New KeyValuePair(Of Integer, Rectangle)(u.Key, New Rectangle(CInt(x), top, cw, h)))
            x += u.Value * cw
        Next
        unitRect = New Rectangle(CInt(x) + 2, top, unitW, h)
        Invalidate()
    End Sub

    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        MyBase.OnSizeChanged(e)
        Reshape()
    End Sub

    Protected Overrides Sub OnFontChanged(e As EventArgs)
        MyBase.OnFontChanged(e)
        Reshape()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics
        Dim fore = If(Enabled, ForeColor, SystemColors.GrayText)
        Dim a = Math.Abs(_val)
        Dim lead = True
        Dim sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        For Each c In cells
            Dim r = c.Value
            Dim s As String
            If c.Key = SIGN Then
                s = If(_val < 0, "-", "+")
            Else
                s = CStr(CInt(Math.Floor(Math.Round(a / 10.0 ^ c.Key, 6)) Mod 10))
                If s <> "0" Or c.Key <= 0 Then lead = False
                If Focused And c.Key = sel Then g.FillRectangle(SystemBrushes.Highlight, r)
                If Enabled Then
                    Dim m = r.Left + r.Width \ 2, d = Math.Max(2, r.Width \ 4)
                    g.FillPolygon(Brushes.Silver, {New Point(m - d, r.Top - 2), New Point(m + d, r.Top - 2), New Point(m, r.Top - 2 - d)})
                    g.FillPolygon(Brushes.Silver, {New Point(m - d, r.Bottom + 2), New Point(m + d, r.Bottom + 2), New Point(m, r.Bottom + 2 + d)})
                End If
            End If
            Using b As New SolidBrush(If(lead And c.Key <> SIGN, Color.LightGray, fore))
                g.DrawString(s, digitFont, b, r, sf)
            End Using
            If c.Key = 0 And _dFrac > 0 Then g.DrawString(".", digitFont, New SolidBrush(fore), r.Right - r.Width \ 6, r.Top)
        Next
        If unitRect.Width > 0 Then TextRenderer.DrawText(g, _unit, Font, unitRect, fore, TextFormatFlags.VerticalCenter)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Focus()
        For Each c In cells
            Dim r = c.Value
            If e.X < r.Left Or e.X >= r.Right Then Continue For
            If c.Key = SIGN Then
                ApplyValue(-_val, True)
            ElseIf e.Y < r.Top + r.Height \ 4 Or e.Y > r.Bottom - r.Height \ 4 Then
                holdExp = c.Key
                holdDir = If(e.Y < r.Top + r.Height \ 4, 1, -1)
                holdTicks = 0
                StepDigit(holdExp, holdDir)
                holdTimer.Start()
            Else
                sel = c.Key
                Invalidate()
            End If
        Next
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        holdTimer.Stop()
    End Sub

    Private Sub holdTimer_Tick(sender As Object, e As EventArgs) Handles holdTimer.Tick
        holdTicks += 1
        If holdTicks > HoldDelay And MouseButtons = MouseButtons.Left Then StepDigit(holdExp, holdDir)
        If MouseButtons <> MouseButtons.Left Then holdTimer.Stop()
    End Sub

    Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
        Return keyData = Keys.Up Or keyData = Keys.Down Or keyData = Keys.Left Or keyData = Keys.Right Or MyBase.IsInputKey(keyData)
    End Function

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If sel = Integer.MinValue Then sel = -_dFrac
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down
                StepDigit(sel, If(e.KeyCode = Keys.Up, 1, -1))
            Case Keys.Left
                sel = Math.Min(_dInt - 1, sel + 1)
            Case Keys.Right
                sel = Math.Max(-_dFrac, sel - 1)
        End Select
        Invalidate()
    End Sub

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If Char.IsDigit(e.KeyChar) Then
            If sel = Integer.MinValue Then sel = _dInt - 1
            TypeDigit(sel, AscW(e.KeyChar) - 48)
            sel = Math.Max(-_dFrac, sel - 1)
        ElseIf _useSign And (e.KeyChar = "-"c Or e.KeyChar = "+"c) Then
            ApplyValue(If(e.KeyChar = "-"c, -1, 1) * Math.Abs(_val), True)
        End If
        Invalidate()
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.OnGotFocus(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
        MyBase.OnLostFocus(e)
        Invalidate()
    End Sub
End Class

''' <summary>The CW frequency field: an apc_small whose range is maxfreq/minfreq and whose change event is freqchange.</summary>
<DefaultEvent("freqchange")>
Public Class apc_freq
    Inherits apc_small

    Public Event freqchange()

    Public Property maxfreq As Double
        Get
            Return MaxVal
        End Get
        Set(value As Double)
            MaxVal = value
        End Set
    End Property

    Public Property minfreq As Double
        Get
            Return MinVal
        End Get
        Set(value As Double)
            MinVal = value
        End Set
    End Property

    Protected Overrides Sub OnValueChanged()
        RaiseEvent freqchange()
    End Sub
End Class
