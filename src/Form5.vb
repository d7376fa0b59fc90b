' Shows a registration dialog that checks a user name, e-mail address and key, where the key must
' equal a value derived from the first two. Button2 drives the check through ValidateSerial, which
' calls IsValidMail, ByteArrayToString and SplitTheLargeMD5 in turn. On a match, the three values
' are stored in the application's settings and the program ends. IsClicked, reset on Load,
' controls whether the input error message appears.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Public Class Form5
    ''' <summary>
    ''' Only Button2 sets this, so ValidateSerial shows its input error message only after that
    ''' button is pressed.
    ''' </summary>
    Private IsClicked As Boolean
    ''' <summary>
    ''' Logs a refusal and ends the whole application, so dismissing the dialog counts as declining.
    ''' </summary>
    Private Sub Form5_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        WriteLog("User declined the registration.")
        Form1.Close()
        End
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        IsClicked = True
        If ValidateSerial() Then
            SaveSetting(My.Application.Info.Title, "Info", "RegUserName", TextBox6.Text)
            SaveSetting(My.Application.Info.Title, "Info", "RegMail", TextBox1.Text)
            SaveSetting(My.Application.Info.Title, "Info", "RegKey", TextBox2.Text)
            SaveSetting(My.Application.Info.Title, "Settings", "ShowRegMenu", False)
            WriteLog("Advanced Timer registered with the following data: User Name: " & TextBox6.Text & ", E-Mail: " & TextBox1.Text)
            MsgBox("Advanced Timer needs to be restarted.", MsgBoxStyle.Exclamation, "Closing Advanced Timer")
            Form1.Close()
            End
        Else
            ' Clears only the key, so the name and e-mail stay in place for another attempt.
            TextBox2.Clear()
            WriteLog("Failed to register Avanced Timer! User Name: " & TextBox6.Text & ", E-Mail: " & TextBox1.Text)
        End If
    End Sub

    Function ValidateSerial() As Boolean

        ' VB's And does not short-circuit, so IsValidMail runs even when a field is blank.
        If TextBox1.Text.Trim.Length > 0 And TextBox6.Text.Trim.Length > 0 And IsValidMail(TextBox1.Text) Then
            Dim Valoare1 As String
            Dim Valoare2 As String
            Dim EntireString As String
            ' Name and e-mail are trimmed before hashing, but the values saved on success are not
            ' trimmed.
            Valoare1 = Math.Abs(TextBox6.Text.Trim.GetHashCode)
            Valoare2 = Math.Abs(TextBox1.Text.Trim.GetHashCode)
            EntireString = Valoare1 & "-" & Valoare2
            Dim eBytes() As Byte
            eBytes = Encoding.ASCII.GetBytes(EntireString)
            Dim cryptHandler As MD5 = New MD5CryptoServiceProvider()
            Dim hash() As Byte
            hash = cryptHandler.ComputeHash(eBytes)
            ' The 16 MD5 bytes give 32 hex characters, which become eight dash-joined groups of
            ' four, e.g. "1A2B-3C4D-…". The comparison below is exact and case-sensitive.
            Dim MD5String As String = SplitTheLargeMD5(ByteArrayToString(hash))
            If TextBox2.Text = MD5String Then
                ValidateSerial = True
            Else
                ValidateSerial = False
            End If
        Else
            If IsClicked = True Then
                MsgBox("Invalid input values for the User Name and for the E-Mail Address!" & vbCrLf & "Advanced Timer cannot be registered.", MsgBoxStyle.Exclamation, "Registration Error")
            End If
            ValidateSerial = False
        End If
    End Function

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Opens one topic in the help file beside the executable; any failure is logged and
            ' shown, not thrown.
            Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\advtimer.chm", HelpNavigator.Topic, "How_to_Register_Advanced_Timer.html")
        Catch ex As Exception
            WriteLog("Error: " & ex.Message)
            MsgBox("Advanced Timer encountered an error trying to launch the help file.", MsgBoxStyle.Exclamation, "Help file error")
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Unload form1
        Form1.Close()
        End
    End Sub

    Private Function ByteArrayToString(arrInput() As Byte) As String
        Dim sb As New System.Text.StringBuilder(arrInput.Length)
        For i As Integer = 0 To arrInput.Length - 1
            ' "X2" gives two uppercase hex digits per byte, e.g. 10 becomes "0A".
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString
    End Function

    Private Function SplitTheLargeMD5(Valoare As String) As String
        Dim SN1 As String = ""
        ' The loop assumes a length that is a multiple of four; 32 characters give i = 0, 4, …,
        ' 28.
        For i As Integer = 0 To Valoare.Length - 1 Step 4
            SN1 &= "-" & Valoare.Substring(i, 4)
        Next
        ' Starting at position 2 drops the dash placed before the first group.
        SplitTheLargeMD5 = Mid(SN1, 2)
    End Function

    Private Function IsValidMail(MailAddress As String) As Boolean
        Dim userInput(), ExtensionInput() As String
        userInput = TextBox1.Text.Split("@")
        ExtensionInput = TextBox1.Text.Split(".")
        If userInput.Length = 2 And ExtensionInput.Length >= 2 Then
            IsValidMail = True
        Else
            IsValidMail = False
        End If
    End Function

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles Me.Load
        IsClicked = False
    End Sub
End Class
