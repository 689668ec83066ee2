Imports System.Text
Imports System.Drawing
Imports System.ComponentModel

Partial Public Class PulmBitEditor
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Caret position remembered in PulmBitsEditor_TextChanged while non-hex characters are
    ''' stripped, so the caret can be put back after the text is replaced.
    ''' </summary>
    Private index As Integer
    ''' <summary>
    ''' Re-entrancy guard. It is True while the form itself sets the text, the bit count or the
    ''' check boxes, so the change handlers return at once instead of rebuilding the display or
    ''' rewriting the text in a loop.
    ''' </summary>
    Private scr As Boolean
    ''' <summary>
    ''' Number of hidden leading bits of the current pattern. showBinary and showBinString set it,
    ''' and OK passes it to the callback.
    ''' </summary>
    Private firstBit As Integer

    ''' <summary>
    ''' Hex text of the pattern. Non-hex characters are stripped on input and at most 64 digits (256
    ''' bits) are kept.
    ''' </summary>
    Friend WithEvents PulmBitsEditor As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Pattern length in bits. A change made by the user re-lays out the bit boxes through
    ''' showBinary.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label

    ''' <summary>
    ''' Re-lays out the bit boxes for a pattern of num bits, rounding up to whole hex digits by
    ''' hiding leading boxes. It trims or zero-pads the current hex text to that size, then copies
    ''' its bits into the visible boxes.
    ''' </summary>
    Private Sub showBinary(ByVal num As Integer)
        Dim bitindex As Integer
        Dim Erg As String
        Dim Obj As System.Windows.Forms.Control
        Dim Obj2 As System.Windows.Forms.Control
        Dim count As Integer
        Dim byteindex As Integer
        Dim ddx As Integer

        ' Leading bits needed to make num a multiple of 4: num 10 gives (4 - 2) Mod 4 = 2, and num
        ' 12 gives 4 Mod 4 = 0.
        bitindex = (((4 - (num Mod 4)) Mod 4))
        byteindex = 1
        count = 0

        ' Set before the text is rewritten below, so the resulting TextChanged event is ignored.
        scr = True

        ' Initialise the target display with binary data from the definition string
        Erg = ""
        If PulmBitsEditor.Text <> "" Then
            ' Non-hex characters are removed first because HexToBin throws on them.
            Erg = HexToBin((System.Text.RegularExpressions.Regex.Replace(PulmBitsEditor.Text, "[^A-Fa-f0-9]", "")))

            ddx = Erg.Length
            ' More than 256 bits cannot be shown in the boxes, so the routine leaves the text and
            ' the boxes unchanged.
            If ddx > 256 Then Exit Sub
            If ddx > num + bitindex Then
                ' Keeps the rightmost num + bitindex bits: 16 bits with num 10 and bitindex 2 keep
                ' the 12 bits starting at position 16 - 12 + 1 = 5.
                Erg = Mid(Erg, ddx - num - bitindex + 1, num + bitindex)
            End If
            ' Shorter patterns get zeros at the front, so Erg has exactly num + bitindex
            ' characters and every visible box below finds a character at its position.
            Do While (Erg.Length < (num + bitindex))
                Erg = "0" & Erg
            Loop
            ' Written back so the hex text matches the new length; scr keeps this from re-entering
            ' the text handler.
            PulmBitsEditor.Text = BinToHex(Erg)
        End If

        ' loop gtl panels of the PulseEditor
        For Each Obj In Controls
            ' Only panels hold bit boxes. Each panel found advances byteindex, so the panel order
            ' in Controls decides which positions its boxes get.
            If TypeOf Obj Is Panel Then
                ' Loop throug binaryBitPanels ( one byte each )
                Dim ctr As Integer = 0
                For Each Obj2 In Obj.Controls
                    If TypeOf Obj2 Is CheckBox Then
                        ' loop through buttons of binaryBitPanel (countr=0 is first bit, 7 last bit)
                        Dim btn As CheckBox = DirectCast(Obj2, CheckBox)
                        ' 1-based position of this box in the bit string: the first panel gets 256
                        ' down to 225 for ctr 0 to 31, and the eighth panel gets 32 down to 1.
                        count = ((8 - byteindex) * 32 + (32 - ctr))
                        ' Boxes past the pattern's end, and the padding boxes up to bitindex, are
                        ' hidden and unchecked. Their handler is removed first so unchecking them
                        ' triggers no write-back.
                        If (count > (num + bitindex)) Then
                            Try
                                RemoveHandler btn.CheckedChanged, AddressOf myButton_click
                            Catch e As Exception
                            End Try
                            btn.Checked = False
                            btn.Visible = False
                        ElseIf (count <= bitindex) Then
                            Try
                                RemoveHandler btn.CheckedChanged, AddressOf myButton_click
                            Catch e As Exception
                            End Try
                            btn.Checked = False
                            btn.Visible = False
                        Else
                            ' Removing before adding keeps exactly one subscription however often
                            ' the layout is redone; RemoveHandler of a handler that is not
                            ' attached does nothing.
                            RemoveHandler btn.CheckedChanged, AddressOf myButton_click
                            AddHandler btn.CheckedChanged, AddressOf myButton_click
                            btn.Visible = True
                            ' With no hex text, the visible boxes keep their current check state.
                            If Erg <> "" Then
                                If Mid(Erg, count, 1) = "1" Then
                                    btn.Checked = True
                                Else
                                    btn.Checked = False
                                End If
                            End If
                        End If
                        ctr = ctr + 1
                    End If
                Next
                byteindex = byteindex + 1
            End If
        Next Obj

        Label7.Text = "Startbit= " & bitindex.ToString()
        scr = False
        ' Remembered so OK can report how many leading bits of the returned string are padding.
        firstBit = bitindex

    End Sub
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Ignores the value changes the form makes itself in showBinString and Show.
        If scr Then Exit Sub
        showBinary(Convert.ToInt32(NumericUpDown1.Value))
    End Sub

    Private Sub myButton_click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Check changes made while scr is set cause no write-back. A click by the user rebuilds
        ' the hex text from all boxes.
        If scr Then Exit Sub
        binaryInput()
    End Sub


    ''' <summary>
    ''' Shows the bit string bin directly: boxes for positions sBit + 1 to bin.Length are shown and
    ''' set from the string, and all others are hidden. Unlike showBinary, it does not change the
    ''' hex text.
    ''' </summary>
    Private Sub showBinString(ByVal bin As String, Optional ByVal sBit As Integer = 0)
        Dim bitindex As Integer
        Dim Erg As String
        Dim Obj As System.Windows.Forms.Control
        Dim Obj2 As System.Windows.Forms.Control
        Dim count As Integer
        Dim byteindex As Integer

        Dim i As Integer = bin.Length
        scr = True
        ' Setting the length raises ValueChanged, which scr turns into a no-op so the boxes are
        ' not laid out twice.
        NumericUpDown1.Value = i
        ' Patterns above 256 bits have no boxes, so the boxes are left as they were.
        If i > 256 Then
            Exit Sub
        End If

        byteindex = 1
        count = 0

        ' Initialise the target display with binary data from the definition string
        ' loop gtl panels of the PulseEditor
        For Each Obj In Controls
            If TypeOf Obj Is Panel Then
                ' Loop throug binaryBitPanels ( one byte each )
                Dim ctr As Integer = 0
                For Each Obj2 In Obj.Controls
                    If TypeOf Obj2 Is CheckBox Then
                        ' loop through buttons of binaryBitPanel (ctr=0 is first bit, 7 last bit)
                        Dim btn As CheckBox = DirectCast(Obj2, CheckBox)
                        count = ((8 - byteindex) * 32 + (32 - ctr))
                        ' Positions beyond the string and the first sBit positions are hidden: a
                        ' 12-bit bin with sBit 2 shows positions 3 to 12.
                        If (count > i Or count <= sBit) Then
                            Try
                                RemoveHandler btn.CheckedChanged, AddressOf myButton_click
                            Catch ex As Exception
                            End Try
                            btn.Checked = False
                            btn.Visible = False
                        Else
                            RemoveHandler btn.CheckedChanged, AddressOf myButton_click
                            AddHandler btn.CheckedChanged, AddressOf myButton_click
                            btn.Visible = True
                            btn.Enabled = True
                            If Mid(bin, count, 1) = "1" Then
                                btn.Checked = True
                            Else
                                btn.Checked = False
                            End If
                        End If
                        ctr = ctr + 1
                    End If
                Next
                byteindex = byteindex + 1
            End If
        Next Obj
        scr = False
        ' Here firstBit comes from the caller rather than from rounding, as it does in showBinary.
        firstBit = sBit
    End Sub

    ''' <summary>
    ''' Keeps the text to hex digits only. Once the text is clean, it redraws the boxes from it with
    ''' no hidden start bits.
    ''' </summary>
    Private Sub PulmBitsEditor_TextChanged(sender As Object, e As System.EventArgs) Handles PulmBitsEditor.TextChanged
        If scr Then Exit Sub
        Dim modString As String
        modString = System.Text.RegularExpressions.Regex.Replace(PulmBitsEditor.Text, "[^A-Fa-f0-9]", "")
        ' 64 hex digits are the 256 bits the boxes can show; longer input keeps only its first 64
        ' digits.
        If modString.Length > 64 Then
            scr = True
            PulmBitsEditor.Text = Mid(modString, 1, 64)
            ' Moves the caret to the end so typing continues after the kept text.
            PulmBitsEditor.Select(PulmBitsEditor.Text.Length, 0)
            showBinString(HexToBin(PulmBitsEditor.Text), 0)
            scr = False
            Exit Sub
        End If
        ' When characters were removed, only the text is replaced. Setting Text raises TextChanged
        ' again, and that second pass finds clean text, reaches the Else branch and redraws the
        ' boxes.
        If modString <> PulmBitsEditor.Text Then
            index = PulmBitsEditor.SelectionStart
            ' The caret sat after the removed character, so it moves back one place. Typing "x"
            ' between "A" and "B" leaves SelectionStart 2 in "AxB", which gives 1, right after
            ' "A"; at the end of the text there is no step back.
            If index <> PulmBitsEditor.Text.Length Then index = index - 1
            PulmBitsEditor.Text = modString
            PulmBitsEditor.[Select](index, 0)
        Else
            scr = True
            ' Editing the text resets the start bit to 0, so firstBit becomes 0 as well.
            showBinString(HexToBin(modString), 0)
            scr = False
        End If
    End Sub

    ''' <summary>
    ''' Receives the edited bits as a string of "0" and "1" and the number of leading padding bits.
    ''' </summary>
    Public Delegate Sub callbackFct(str As String, start As Integer)

    ''' <summary>
    ''' Set by Show and called once from OK; Cancel closes the form without calling it.
    ''' </summary>
    Private callback As callbackFct

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Shows the editor with the bit pattern bits (its first startBit bits unused) and keeps the callback for OK.</summary>
    Public Overloads Sub Show(ByVal owner As IWin32Window, ByVal callback As callbackFct, ByVal bits As String, ByVal startBit As Integer)
        Me.callback = callback
        scr = True
        ' The text is set under scr so TextChanged does not redraw the boxes with start bit 0
        ' before showBinString applies startBit.
        PulmBitsEditor.Text = BinToHex(bits)
        scr = False
        showBinString(bits, startBit)
        scr = True
        ' showBinString set the count to bits.Length and then cleared scr, so scr is raised again
        ' to keep this change from calling showBinary. With 12 bits and startBit 2, the count
        ' shows 10.
        NumericUpDown1.Value = bits.Length - startBit ' the pattern's own bits, without the unused start bits
        scr = False
        Label7.Text = "Startbit= " & startBit.ToString()
        Show(owner)
    End Sub

    ''' <summary>Each hex digit as 4 bits, most significant first: "A3" gives "10100011".</summary>
    Private Shared Function HexToBin(ByVal hex As String) As String
        Dim sb As New StringBuilder
        For Each c In hex
            ' Convert.ToInt32 with base 16 throws FormatException on a non-hex character, so
            ' callers first strip the text to [A-Fa-f0-9]. An empty input gives an empty string.
            sb.Append(Convert.ToString(Convert.ToInt32(c.ToString, 16), 2).PadLeft(4, "0"c))
        Next
        Return sb.ToString
    End Function

    ''' <summary>Bits to upper-case hex, padded with zeros at the front to whole digits: "101" gives "5".</summary>
    Private Shared Function BinToHex(ByVal bin As String) As String
        Dim sb As New StringBuilder
        ' Rounds the length up to a multiple of 4: 5 bits become (5 + 3) \ 4 * 4 = 8, with three
        ' leading zeros. An empty string stays empty.
        bin = bin.PadLeft(((bin.Length + 3) \ 4) * 4, "0"c)
        For i = 0 To bin.Length - 4 Step 4
            sb.Append(Convert.ToInt32(bin.Substring(i, 4), 2).ToString("X"))
        Next
        Return sb.ToString
    End Function

    ''' <summary>Writes the visible bit buttons back into the hex text; hidden leading bits count as 0.</summary>
    Private Sub binaryInput()
        ' One slot per box position, indexed by position - 1, for up to 256 positions.
        Dim bits(255) As Char
        Dim last As Integer = 0
        Dim byteindex As Integer = 1
        For Each Obj As Control In Controls
            If TypeOf Obj Is Panel Then
                Dim ctr As Integer = 0
                For Each Obj2 As Control In Obj.Controls
                    If TypeOf Obj2 Is CheckBox Then
                        Dim count = (8 - byteindex) * 32 + (32 - ctr)
                        Dim btn As CheckBox = DirectCast(Obj2, CheckBox)
                        ' Hidden boxes, including the leading start bits, give "0" whatever their
                        ' check state.
                        bits(count - 1) = If(btn.Visible And btn.Checked, "1"c, "0"c)
                        ' The highest visible position marks the pattern's end. With boxes 3 to 12
                        ' visible, last is 12, the string is slots 0 to 11, and it gives 3 hex
                        ' digits.
                        If btn.Visible Then last = Math.Max(last, count)
                        ctr = ctr + 1
                    End If
                Next
                byteindex = byteindex + 1
            End If
        Next
        scr = True
        ' Under scr the new text triggers no redraw, so firstBit and the layout stay as they are.
        ' With no visible box, last is 0 and the text becomes empty.
        PulmBitsEditor.Text = BinToHex(New String(bits, 0, last))
        scr = False
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Non-hex characters are removed so HexToBin cannot throw. The string passed on has 4 bits
        ' per digit, and its first firstBit bits are padding.
        Dim hex = System.Text.RegularExpressions.Regex.Replace(PulmBitsEditor.Text, "[^A-Fa-f0-9]", "")
        If callback IsNot Nothing Then callback(HexToBin(hex), firstBit)
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ' scr suppresses the write-back of every box while all of them are cleared. A single
        ' binaryInput afterwards writes the all-zero pattern of the current length.
        scr = True
        For Each Obj As Control In Controls
            If TypeOf Obj Is Panel Then
                For Each btn In Obj.Controls.OfType(Of CheckBox)()
                    btn.Checked = False
                Next
            End If
        Next
        scr = False
        binaryInput()
    End Sub

End Class

''' <summary>
''' Keeps GUI settings as seven string-to-string dictionaries inside one guiSettingsSerial object.
''' The object is stored as a DES-encrypted BinaryFormatter file named gui_defaults.gds, either in a
''' given folder or in the working directory.
''' </summary>
Public Class SerializationHelper

#Region "Helper Objects for Encryption/Decryption"
    Private Shared ReadOnly strEncrypt As String = "REPLACE_WITH_ENCRYPTION_KEY"
    ''' <summary>
    ''' Initialisation vector shared by every encryption and decryption below. A file can be read
    ''' only with the same key and vector it was written with.
    ''' </summary>
    Private Shared ReadOnly dv As Object = New Byte(7) {&H12, &H34, &H56, &H78, &H0, &HAB, &HCD, &HEF}
#End Region

#Region "Helper Methods"

    ' The settings file is read back only into the types that setSerialData writes: any other
    ' type named in the file is refused before it is built.
    Private Class SettingsBinder
        Inherits System.Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' Dictionary(Of String, String) serializes its comparer, so the runtime type of the
        ''' default string comparer must be listed for a file written by setSerialData to read back.
        ''' </summary>
        Private Shared ReadOnly allowed As Type() = {GetType(guiSettingsSerial), GetType(Dictionary(Of String, String)), GetType(KeyValuePair(Of String, String)), EqualityComparer(Of String).Default.GetType()}
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            ' A name that does not resolve gives Nothing, which is not in the list, so it is
            ' refused with a SerializationException.
            Dim t As Type = Type.GetType(typeName & ", " & assemblyName, False)
            If Array.IndexOf(allowed, t) < 0 Then Throw New System.Runtime.Serialization.SerializationException("Type not allowed in the settings file: " & typeName)
            Return t
        End Function
    End Class

    ''' <summary>
    ''' Loads the settings from gui_defaults.gds in defaultApplicationPath, or in the working
    ''' directory when the path is empty. A missing file is first created with empty dictionaries.
    ''' </summary>
    Public Shared Function getSerialData(Optional ByVal defaultApplicationPath As String = "") As guiSettingsSerial
        Dim pathToSerial As String
        If Not defaultApplicationPath = "" Then
            pathToSerial = defaultApplicationPath & "/gui_defaults.gds"
        Else
            pathToSerial = "gui_defaults.gds"
        End If
        If Not (System.IO.File.Exists(pathToSerial)) Then
            ' After this the Open below finds a file, so a first run returns settings whose seven
            ' dictionaries are all empty.
            storData(defaultApplicationPath)
        End If
        Dim DES As New Security.Cryptography.DESCryptoServiceProvider
        ' DES needs an 8-byte key, taken here from the UTF-8 bytes of the first 8 characters of
        ' strEncrypt; Substring throws if the string is shorter.
        Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes(strEncrypt.Substring(0, 8))
        Using fStream As System.IO.Stream = System.IO.File.Open(pathToSerial, System.IO.FileMode.Open)
            Using cStream As System.IO.Stream = New Security.Cryptography.CryptoStream(fStream, DES.CreateDecryptor(key, dv), Security.Cryptography.CryptoStreamMode.Read)
                Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter With {.Binder = New SettingsBinder()}
                ' A wrong key, a damaged file or an unlisted type can make this throw to the
                ' caller; the Using blocks close both streams either way.
                Return DirectCast(formatter.Deserialize(cStream), guiSettingsSerial)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Overwrites the settings file with localData. Unlike storData it does not create the folder,
    ''' so File.Create fails if defaultApplicationPath does not exist.
    ''' </summary>
    Public Shared Sub setSerialData(ByVal localData As guiSettingsSerial, Optional ByVal defaultApplicationPath As String = "")
        Dim pathToSerial As String
        If Not defaultApplicationPath = "" Then
            pathToSerial = defaultApplicationPath & "/gui_defaults.gds"
        Else
            pathToSerial = "gui_defaults.gds"
        End If
        Dim DES As New Security.Cryptography.DESCryptoServiceProvider
        Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes(strEncrypt.Substring(0, 8))
        Using fStream As System.IO.Stream = System.IO.File.Create(pathToSerial)
            ' Ending the inner Using closes the CryptoStream first, which writes the final padded
            ' DES block before the file is closed.
            Using cStream As System.IO.Stream = New Security.Cryptography.CryptoStream(fStream, DES.CreateEncryptor(key, dv), Security.Cryptography.CryptoStreamMode.Write)
                Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                formatter.Serialize(cStream, localData)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Writes a settings file in which all seven dictionaries are present but empty, creating the
    ''' folder if needed. readFromFile and writeToFile index these dictionaries without checking
    ''' them for Nothing.
    ''' </summary>
    Public Shared Sub storData(ByVal defaultApplicationPath As String)

        Dim defaultFileName As String = "gui_defaults.pcr"
        If Not defaultApplicationPath = "" Then
            If Not IO.Directory.Exists(defaultApplicationPath) Then
                IO.Directory.CreateDirectory(defaultApplicationPath)
            End If
            defaultFileName = defaultApplicationPath & "/gui_defaults.gds"
        Else
            defaultFileName = "gui_defaults.gds"
        End If

        Dim tempObj As New guiSettingsSerial
        Dim triggerDict As New Dictionary(Of String, String)
        Dim fsweepDict As New Dictionary(Of String, String)
        Dim psweepDict As New Dictionary(Of String, String)
        Dim modulationDict As New Dictionary(Of String, String)
        Dim toolDict As New Dictionary(Of String, String)
        Dim referenceDict As New Dictionary(Of String, String)
        Dim connectionsDict As New Dictionary(Of String, String)
        tempObj.trigger = triggerDict
        tempObj.fsweep = fsweepDict
        tempObj.psweep = psweepDict
        tempObj.modulation = modulationDict
        tempObj.tool = toolDict
        tempObj.reference = referenceDict
        tempObj.connections = connectionsDict

        Dim DES As New Security.Cryptography.DESCryptoServiceProvider
        ''// A 64 bit key and IV is required for this provider.
        ''// Set secret key For DES algorithm.
        Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes(strEncrypt.Substring(0, 8))
        Using fStream As System.IO.Stream = System.IO.File.Create(defaultFileName)
            Using cStream As System.IO.Stream = New Security.Cryptography.CryptoStream(fStream, DES.CreateEncryptor(key, dv), Security.Cryptography.CryptoStreamMode.Write)
                Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                formatter.Serialize(cStream, tempObj)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Sets parameter to value in the dictionary named by genre, adding the key if it is absent. It
    ''' changes only the object in memory, which setSerialData must then save.
    ''' </summary>
    Public Shared Sub writeToFile(ByRef localData As guiSettingsSerial, ByVal genre As String, ByVal parameter As String, ByVal value As String)
        ' Every argument is checked first because a Dictionary key cannot be Nothing. Any Nothing
        ' argument, or an unknown genre, leaves localData unchanged.
        If parameter Is Nothing Then Exit Sub
        If genre Is Nothing Then Exit Sub
        If value Is Nothing Then Exit Sub
        If localData Is Nothing Then Exit Sub
        ' Each genre string names exactly one of the seven dictionaries, so at most one branch
        ' runs.
        If genre = "trigger" Then
            If localData.trigger.ContainsKey(parameter) Then
                localData.trigger(parameter) = value
            Else
                localData.trigger.Add(parameter, value)
            End If
        End If
        If genre = "fsweep" Then
            If localData.fsweep.ContainsKey(parameter) Then
                localData.fsweep(parameter) = value
            Else
                localData.fsweep.Add(parameter, value)
            End If
        End If
        If genre = "psweep" Then
            If localData.psweep.ContainsKey(parameter) Then
                localData.psweep(parameter) = value
            Else
                localData.psweep.Add(parameter, value)
            End If
        End If
        If genre = "modulation" Then
            If localData.modulation.ContainsKey(parameter) Then
                localData.modulation(parameter) = value
            Else
                localData.modulation.Add(parameter, value)
            End If
        End If
        If genre = "tool" Then
            If localData.tool.ContainsKey(parameter) Then
                localData.tool(parameter) = value
            Else
                localData.tool.Add(parameter, value)
            End If
        End If
        If genre = "reference" Then
            If localData.reference.ContainsKey(parameter) Then
                localData.reference(parameter) = value
            Else
                localData.reference.Add(parameter, value)
            End If
        End If
        If genre = "connections" Then
            If localData.connections.ContainsKey(parameter) Then
                localData.connections(parameter) = value
            Else
                localData.connections.Add(parameter, value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the value for parameter in the dictionary named by genre. It returns default_value
    ''' when an argument is Nothing, the genre is unknown or the key is absent: readFromFile(s,
    ''' "tool", "x", "5") gives "5" until writeToFile stores "x" under "tool".
    ''' </summary>
    Public Shared Function readFromFile(ByVal localData As guiSettingsSerial, ByVal genre As String, ByVal parameter As String, Optional ByVal default_value As String = "") As String
        If genre Is Nothing Then Return default_value
        If parameter Is Nothing Then Return default_value
        If localData Is Nothing Then Return default_value
        Dim retVal As String = default_value
        If genre = "trigger" Then
            If localData.trigger.ContainsKey(parameter) Then
                retVal = localData.trigger(parameter)
            End If
        End If
        If genre = "fsweep" Then
            If localData.fsweep.ContainsKey(parameter) Then
                retVal = localData.fsweep(parameter)
            End If
        End If
        If genre = "psweep" Then
            If localData.psweep.ContainsKey(parameter) Then
                retVal = localData.psweep(parameter)
            End If
        End If
        If genre = "modulation" Then
            If localData.modulation.ContainsKey(parameter) Then
                retVal = localData.modulation(parameter)
            End If
        End If
        If genre = "tool" Then
            If localData.tool.ContainsKey(parameter) Then
                retVal = localData.tool(parameter)
            End If
        End If
        If genre = "reference" Then
            If localData.reference.ContainsKey(parameter) Then
                retVal = localData.reference(parameter)
            End If
        End If
        If genre = "connections" Then
            If localData.connections.ContainsKey(parameter) Then
                retVal = localData.connections(parameter)
            End If
        End If
        Return retVal
    End Function

#End Region

End Class
