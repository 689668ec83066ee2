Imports System.Text.RegularExpressions
Imports System.Text
Imports System.Convert
Imports System.Net.Mail
Imports System.Security
Imports System.Security.Cryptography

Public Class passwordBox
    ''' <summary>
    ''' Result read by the caller after the dialog closes: in password mode it is the Base64 SHA-256
    ''' digest from salten, otherwise the filtered text.
    ''' </summary>
    Public returnString As String = ""
    Dim passwd As Boolean
    ''' <summary>
    ''' Stays True unless Button1_Click runs, so closing with Button2 or the window frame reports a
    ''' cancel.
    ''' </summary>
    Public cancel As Boolean = True

    Public Sub New(title As String, prompt As String, value As String, passwd As Boolean)
        InitializeComponent()
        Me.Text = title
        Me.passwd = passwd
        TextBox1.Text = value
        Label1.Text = prompt
        If (passwd) Then
            TextBox1.PasswordChar = "*"
        End If
        ' Caps typed input at 30 characters.
        TextBox1.MaxLength = 30
        Me.StartPosition = FormStartPosition.CenterParent
        Application.DoEvents()
        TextBox1.Focus()
        TextBox1.Select()
    End Sub

     'key_down Event handler
     Private Sub other_KeyDown( sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
         If (e.KeyCode = Keys.Enter) Then
             ' The handler ignores its arguments, so passing Nothing is enough to make Enter act
             ' like clicking Button1.
             Button1_Click(Nothing, Nothing)
         End If
     End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If (passwd) Then
            ' The salt is a fixed string, so the same password always produces the same
            ' 44-character Base64 string (32 hash bytes).
            returnString = salten(TextBox1.Text, "debussy")
        Else
            returnString = TextBox1.Text
        End If
        cancel = False
        Me.Close()
    End Sub

    Private Sub textbox1_textChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If (Not passwd) Then
            ' Only plain-text mode is filtered. Every character outside ASCII letters and digits
            ' is removed, so "a-b c" becomes "abc".
            Dim charFilter = New Regex("[^A-Za-z0-9]")
            If (charFilter.IsMatch(TextBox1.Text)) Then
                'record where the selection is
                Dim sel As Integer = TextBox1.SelectionStart

                'change and replace
                TextBox1.Text = charFilter.Replace(TextBox1.Text, "")

                'reset back cursur
                TextBox1.SelectionStart = sel
            End If
            TextBox1.Text = Regex.Replace(TextBox1.Text, "[^A-Za-z0-9]", "")
        End If
    End Sub


    Private Function salten(password As String, salt As String) As String
        ' The salt is appended after the password before UTF-8 encoding and hashing.
        Dim toSalt As String = password + salt

        Dim utf8encoder As New UTF8Encoding()

        Dim encodedPassword As Byte() = utf8encoder.GetBytes(toSalt)

        Dim hash As HashAlgorithm = New SHA256Managed()

        Dim hashedbytes As Byte() = hash.ComputeHash(encodedPassword)

        Dim result As String = Convert.ToBase64String(hashedbytes)

        Return result
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
