Imports System.ComponentModel

Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Security.Cryptography

Public Class frmAbout
    ''' <summary>
    ''' Has 34 characters, so the Mod Len(ValidCharacters) + 1 steps below always give a 1-based
    ''' index from 1 to 34 into this string.
    ''' </summary>
    Private Const VALID_CHARACTERS As String = "0123456789ABCDEFGHJKLMNPQRSTUVWXYZ"
    ''' <summary>
    ''' Only the count of "&amp;" matters: 16 here gives a 16-character key. The dashes are never
    ''' copied into the result, so a stored code must be those 16 characters with no separators.
    ''' </summary>
    Private Const DEFAULT_FORMAT As String = "&&&&-&&&&-&&&&-&&&&"

    ''' <summary>
    ''' Mixes the lowercased, trimmed user name with ApplicationKey, one output character per
    ''' "&amp;". An empty user name or ApplicationKey makes a Mod divide by zero, which is why
    ''' callers check that the email is not blank first.
    ''' </summary>
    Public Function CreateKey(ByVal ApplicationKey As String, _
                              ByVal UserName As String, _
                              Optional ByVal sFormat As String = DEFAULT_FORMAT, _
                              Optional ByVal ValidCharacters As String = VALID_CHARACTERS) _
       As String
        Dim intCounter As Integer
        Dim intKeyCharacter As String
        Dim strKeyChar As String
        Dim strChar As String
        Dim lngSubstitute As Integer

        Dim sKey As String
        Dim strUserName As String

        strUserName = LCase(Trim(UserName))

        sKey = ""

        For intCounter = 1 To CountAmpersands(sFormat)
            ' Counter Mod Len + 1 starts at the second character and wraps. For "CINCHBACK"
            ' (length 9), counter 1 reads "I" and counter 9 reads "C".
            strChar = Mid$(strUserName, intCounter Mod Len(strUserName) + 1, 1)
            strKeyChar = Mid$(ApplicationKey, intCounter Mod Len(ApplicationKey) + 1, 1)

            ' Example with key character "I" (Asc 73), counter 1 and key length 9: 73*1*9+1 = 658,
            ' 658 Mod 34 = 12, plus 1 gives 13.
            lngSubstitute = (Asc(strKeyChar) * intCounter * Len(ApplicationKey) + 1) Mod Len(ValidCharacters) + 1

            strChar = Chr(Asc(strChar) Xor lngSubstitute)

            ' Uses the untrimmed parameter's length, so a name with surrounding spaces yields a
            ' different key from its trimmed form.
            lngSubstitute = (Asc(strKeyChar) * intCounter * Len(UserName) + 1) Mod Len(ValidCharacters) + 1

            strChar = Chr(Asc(strChar) Xor lngSubstitute)

            ' Folds the scrambled character back into the 1..34 range used by Mid$ below.
            intKeyCharacter = (Asc(strChar) Xor Asc(strKeyChar)) Mod Len(ValidCharacters) + 1

            sKey = sKey & Mid$(ValidCharacters, intKeyCharacter, 1)
        Next
        CreateKey = sKey
    End Function
    ''' <summary>
    ''' Returns 0 for an empty format, which leaves CreateKey returning an empty string.
    ''' </summary>
    Private Function CountAmpersands(ByVal Format As String) As Integer
        Dim Counter_Renamed As Integer, intCount As Integer

        intCount = 0

        For Counter_Renamed = 1 To Len(Format)
            If Mid(Format, Counter_Renamed, 1) = "&" Then
                intCount = intCount + 1
            End If
        Next Counter_Renamed

        CountAmpersands = intCount
    End Function


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmAbout_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        System.Windows.Forms.Help.ShowHelp(Me, "CinchBack.chm", "licensingcinchback.htm")
    End Sub

    ''' <summary>
    ''' Prefixes the assembly version to the label. When an email is present and its key equals the
    ''' code, the label shows the licensed text. Otherwise both fields are cleared.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim sKey As String = ""

        lblMain.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString & " - " & lblMain.Text
        If Trim(txtEmail.Text) <> "" Then
            sKey = CreateKey("CINCHBACK", Trim(txtEmail.Text), DEFAULT_FORMAT, VALID_CHARACTERS)
            If sKey = Trim(txtCode.Text) Then
                lblLicense.Text = "Licensed Version.  Thank you for purchasing."
            Else
                txtEmail.Text = ""
                txtCode.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' txtCode.Enabled acts as the mode flag. The first click unlocks entry and disables Close and
    ''' Purchase. The second click verifies, then restores the locked state whatever the outcome.
    ''' </summary>
    Private Sub cmdLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLicense.Click
        Dim sKey As String = ""

        If Not txtCode.Enabled Then
            cmdClose.Enabled = False
            cmdPurchase.Enabled = False
            cmdLicense.Text = "&Verify License"
            txtEmail.Enabled = True
            txtCode.Enabled = True
            txtEmail.Focus()
        Else         ' verify key
            If Trim(txtEmail.Text) = "" Or Trim(txtCode.Text) = "" Then
                MsgBox("Please enter your email address and the code provided when you purchased in order to license the software.", MsgBoxStyle.Information, "Information Missing")
                txtEmail.Focus()
                txtEmail.Text = ""        ' reset
                txtCode.Text = ""
                lblLicense.Text = "Evaluation Version - Not Licensed"
                frmMain.Text = "CinchBack - Backup Centre - Evaluation Version"
            Else
                sKey = CreateKey("CINCHBACK", Trim(txtEmail.Text), DEFAULT_FORMAT, VALID_CHARACTERS)
                ' The comparison is exact, so the code's letter case must match. The email's case
                ' does not matter because CreateKey lowercases it.
                If sKey = Trim(txtCode.Text) Then
                    MsgBox("Thank your for registering your copy of CinchBack!  This copy is now licensed.", MsgBoxStyle.Information, "Licensed")
                    lblLicense.Text = "Licensed Version.  Thank you for purchasing."
                    frmMain.Text = "CinchBack - Backup Centre - Licensed Version"
                Else
                    MsgBox("Sorry, that code does not match the entered email.  Ensure you enter the email address and code exactly as it appears in your purchase email.", MsgBoxStyle.Exclamation)
                    txtEmail.Text = ""        ' reset
                    txtCode.Text = ""
                    lblLicense.Text = "Evaluation Version - Not Licensed"
                    frmMain.Text = "CinchBack - Backup Centre - Evaluation Version"
                End If
            End If
            cmdClose.Enabled = True
            cmdPurchase.Enabled = True
            cmdLicense.Text = "&Enter License"
            txtEmail.Enabled = False
            txtCode.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the store page with the system's default handler for the link.
    ''' </summary>
    Private Sub cmdPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPurchase.Click
        Process.Start("http://store.eSellerate.net/s.asp?s=STORE_ID&Cmd=BUY&SKURefnum=SKU_ID")
    End Sub

End Class
