''' <summary>The pulse-train bit editor, opened from MODULATION > pulse "Editor".</summary>
<Collection("GUI")>
Public Class PulmBitEditorTests

    ''' <summary>
    ''' Each call opens a new editor window, which the first test relies on to show that reopening
    ''' rebuilds the pattern from the instrument and does not reuse the old form.
    ''' </summary>
    Private Function OpenEditor() As ElbeNo.PulmBitEditor
        Check(Form.rbPSelectNonPer) ' the bit-train source enables the Editor button
        Click(Form.btnPulmEditor)
        Return Window(Of ElbeNo.PulmBitEditor)()
    End Function

    ''' <summary>The bit buttons by their position in the pattern (1 = first, leftmost bit), as the editor numbers them.</summary>
    Private Function Buttons(ed As ElbeNo.PulmBitEditor) As SortedDictionary(Of Integer, CheckBox)
        ' Panels are taken in control order and checkboxes in order within each panel, keyed (8 -
        ' panel number) * 32 + (32 - position). The first panel's first box gets 7*32+32 = 256 and
        ' the eighth panel's last box gets 1, so the sorted keys run 1..256 in pattern order.
        Return UI(Function()
                      Dim d As New SortedDictionary(Of Integer, CheckBox)
                      Dim byteindex = 1
                      For Each p In ed.Controls.OfType(Of Panel)()
                          Dim ctr = 0
                          For Each c In p.Controls.OfType(Of CheckBox)()
                              d((8 - byteindex) * 32 + (32 - ctr)) = c
                              ctr += 1
                          Next
                          byteindex += 1
                      Next
                      Return d
                  End Function)
    End Function

    ''' <summary>
    ''' Only visible buttons count, so the string has one character per bit of the current pattern
    ''' length, in position order.
    ''' </summary>
    Private Function Bits(ed As ElbeNo.PulmBitEditor) As String
        Return UI(Function() String.Concat(Buttons(ed).Values.Where(Function(c) c.Visible).Select(Function(c) If(c.Checked, "1", "0"))))
    End Function

    <Fact>
    Public Sub Editor_HexAndBitsFollowEachOther_OkSendsAndReopensWithIt()
        Connect()
        Dim ed = OpenEditor()
        ' Hex A5 is 10100101, so eight buttons become visible.
        UI(Sub() ed.PulmBitsEditor.Text = "A5")
        Assert.Equal("10100101", Bits(ed))
        Dim first = Buttons(ed)(1)
        ' Clearing bit 1 turns 10100101 into 00100101, and the hex text follows as 25.
        UI(Sub() first.Checked = False) ' the first bit
        Assert.Equal("25", UI(Function() ed.PulmBitsEditor.Text))
        ' Shortening eight bits to six makes the editor report a start bit of 8 - 6 = 2. Only the
        ' last six bits are shown, but the hex text keeps all eight.
        UI(Sub() ed.NumericUpDown1.Value = 6)
        Assert.Equal("Startbit= 2", UI(Function() ed.Label7.Text))
        Assert.Equal("100101", Bits(ed))
        UI(Sub() ed.OK_Button.PerformClick())
        ' OK sends the whole eight-bit pattern and the start bit as separate settings. Each is
        ' polled for up to 3000 ms.
        WaitFor(Function() Instrument.Query("PULM:BITS?") = "00100101", 3000, "PULM:BITS")
        WaitFor(Function() Instrument.Query("PULM:BITS:STAR?") = "2", 3000, "PULM:BITS:STAR")
        WaitFor(Function() UI(Function() ed.IsDisposed OrElse Not ed.Visible), 3000, "the editor to close")
        Dim again = OpenEditor()
        Assert.NotSame(ed, again)
        Assert.Equal("25", UI(Function() again.PulmBitsEditor.Text))
        Assert.Equal("100101", Bits(again))
        Assert.Equal(6D, UI(Function() again.NumericUpDown1.Value)) ' the pattern's own bits, not the start bits too
        ' The trailing space counts only set commands and leaves out PULM:BITS? queries.
        Dim sent = Instrument.Count("PULM:BITS ")
        UI(Sub() again.Cancel_Button.PerformClick())
        ' One poll cycle gives any send that Cancel might have queued a chance to appear before
        ' recounting.
        NextPoll()
        Assert.Equal(sent, Instrument.Count("PULM:BITS "))
    End Sub

    <Fact>
    Public Sub Clear_ZeroesThePatternKeepingItsLength()
        Connect()
        Dim ed = OpenEditor()
        ' Three hex digits are 12 bits. Clear zeroes them but keeps three digits.
        UI(Sub() ed.PulmBitsEditor.Text = "F0F")
        UI(Sub() ed.ButtonClear.PerformClick())
        Assert.Equal("000", UI(Function() ed.PulmBitsEditor.Text))
        UI(Sub() ed.Close())
    End Sub

    <Fact>
    Public Sub HexText_KeepsAtMost64DigitsAndOnlyHexDigits()
        Connect()
        Dim ed = OpenEditor()
        ' One digit over the limit is dropped, not the whole text.
        UI(Sub() ed.PulmBitsEditor.Text = New String("F"c, 65))
        Assert.Equal(64, UI(Function() ed.PulmBitsEditor.Text.Length))
        UI(Sub()
               ed.PulmBitsEditor.Text = "12"
               ed.PulmBitsEditor.SelectionStart = 1
               ed.PulmBitsEditor.SelectedText = "x" ' typed between the digits
           End Sub)
        Assert.Equal("12", UI(Function() ed.PulmBitsEditor.Text))
        UI(Sub() ed.Close())
    End Sub
End Class
