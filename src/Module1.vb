' Holds the program's shared state and helpers: chart scales, test details, timing and
' registration values. The registration check decrypts the stored key twice and compares its first
' comma-separated field with the computer name, then sets the main form's menu and title to match.
' getIP and saveIP keep one address in a text file, and getIP writes a default address first if
' the file is missing. Encrypt and Decrypt use DES with the same fixed IV, so a value can only be
' read back with that IV. setDefault resets the scale for whichever chart type gChartType names
' and then saves the settings.
Imports Microsoft.Win32
Imports Winsock_Control
Imports VB = Microsoft.VisualBasic
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Module Module1


    Public gLastComMessage As String
    Public gLastMessage As String
    Public gReadFileMode As Boolean
    ''' <summary>
    ''' Encrypted text that checkRegistration decrypts twice before splitting it on commas.
    ''' </summary>
    Public gRegistrationKey As String
    Public done1 As Boolean
    Public gImport As Boolean
    Public pos As Integer

    Public max0, max1, max2, max3, max4 As Single
    ''' <summary>
    ''' A date-time string that myTimer passes to CDate as its start point, so it must hold a value
    ''' CDate can parse.
    ''' </summary>
    Public gNow As String
    Public gGraphRate As Short
    Public gReadCount, gTotalReadCount, gReadTarget, timeNow, timeStart As Integer
    Public pastMidnight As Short
    Public fileStamp As String

    'global variables to hold scales for each chart type

    Public gsL, gsP, gsF, gsW, gsC As Single

    'global variables to hold Symbols for each line for every chart type
    Public gLine1Symbol, gLine2Symbol, gLine3Symbol As Integer

    'global variables to hold scales for each chart type
    Public gsLm, gsPm, gsFm, gsWm, gsCm As Single

    ''' <summary>
    ''' Chosen chart type; setDefault acts only on the letters L, P, C, W and F and leaves the
    ''' scales alone for any other value.
    ''' </summary>
    Public gChartType As Char

    Public gEngineersName, gSite, gDate, gTestReference, gNote1, gNote2, gNote3, gSpare1, gSpare2, gSpare3 As String

    ''' <summary>
    ''' Main-form titles that checkRegistered chooses between.
    ''' </summary>
    Public gRegisterText, gUnregisitertext As String

    Public gResetGraph As Boolean


    Function checkRegistration() As Boolean


        Dim k As String
        Dim pk As String
        Dim ts As String
        Dim bits(10) As String


        ts = SystemInformation.ComputerName
        k = gRegistrationKey

        pk = Decrypt(k, "")

        ' The stored key is decrypted twice, so it must hold a value that was encrypted twice.
        k = Decrypt(pk, "")


        ' Split always returns at least one element, so bits(0) exists even when the text has no
        ' comma.
        bits = k.Split(",")


        ' Only an exact, case-sensitive match with the computer name counts as registered, and
        ' this also hides the register menu item.
        If ts = bits(0) Then
            Form1.RegisterProductToolStripMenuItem.Visible = False
            Return True

        Else
            Form1.RegisterProductToolStripMenuItem.Visible = True
            Return False


        End If


    End Function

    Public Sub checkRegistered()

        If checkRegistration() = False Then
            Form1.Text = gUnregisitertext
            MsgBox("The unregistered version will work for only 2 minutes", , "Please Register")

        Else
            Form1.Text = gRegisterText

        End If

    End Sub
    Function getIP() As String

        Dim msg As String
        On Error GoTo handler ' Set up error handler
        Dim filename2 As String

        ' Dir returns an empty string when the file is absent, which starts the branch that
        ' creates it.
        filename2 = Dir("C:/Results/ACIP.txt")

        If filename2 = "" Then

            CurDir("C")
            MkDir("C:/Results") ' create folder.
            FileOpen(3, "C:/Results/ACIP.txt", OpenMode.Output)
            PrintLine(3, "10.1.1.3")

            FileClose(3)
        End If


        FileOpen(2, "C:/Results/ACIP.txt", OpenMode.Input)
        ' Input reads a single delimited field, so only the text up to the first comma or line
        ' break becomes the address.
        Input(2, msg)
        FileClose(2)
        getIP = Trim(msg)

        Exit Function

handler:
        ' When the file or folder is not found, the default address is written and Resume Next
        ' continues with the line after the one that failed; any other error is skipped the same
        ' way.
        If Err.Number = 76 Or Err.Number = 53 Then 'Path not Found or File not found

            FileOpen(3, "C:/Results/ACIP.txt", OpenMode.Output)
            PrintLine(3, "10.1.1.3")
            FileClose(3)
            Resume Next

        Else

            Resume Next

        End If

    End Function

    Public Sub saveIP(ByRef msg As String)
        Dim filename As String
        On Error GoTo handler ' Set up error handler

        filename = "C:/Results/ACIP.txt"

        ' Output mode replaces the file, so only the last saved address is kept.
        FileOpen(1, filename, OpenMode.Output)


        PrintLine(1, msg)
        FileClose(1)
        Exit Sub

handler:
        If Err.Number = 76 Or Err.Number = 53 Then 'Path not Found or File not found
            FileOpen(3, "C:/Results/ACIP.txt", OpenMode.Output)
            PrintLine(3, "10.1.1.3")
            FileClose(3)
            Resume Next

        Else
            Resume Next

        End If
    End Sub

    Public Function myTimer() As Single


        ' Whole seconds from gNow to the current time, returned as a Single.
        myTimer = DateDiff(DateInterval.Second, CDate(gNow), Now)
    End Function

    Function GetMacAddress() As String

    End Function


    'Encrypts a string
    Function Encrypt(ByVal strText As String, _
                     ByVal strEncrKey As String) As String

        Dim byKey() As Byte
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        ' A key shorter than 8 characters is padded with "0" characters, and then the 8 characters
        ' starting at index 1 become the DES key.
        If (strEncrKey.Length < 8) Then
            strEncrKey = strEncrKey & "00000000"                    'Adds zeros to make an 8 byte key
        End If

        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(strEncrKey.Substring(1, 8))
            Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(strText)
            Dim des As New DESCryptoServiceProvider()
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            ' The cipher bytes are Base64-encoded, which is the form Decrypt expects as its input.
            Encrypt = Convert.ToBase64String(ms.ToArray())
        Catch ex As Exception
            ' On failure the exception message is returned in place of cipher text, so the result
            ' cannot be told apart from real output by its type.
            Encrypt = ex.Message()
        End Try

    End Function


    'decrypts a string
    Function Decrypt(ByVal strText As String, ByVal sDecrKey As String) As String

        Dim byKey() As Byte
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        Dim inputByteArray(strText.Length) As Byte

        If (sDecrKey.Length < 8) Then
            sDecrKey = sDecrKey & "00000000"                    'Adds zeros to make an 8 byte key
        End If

        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(sDecrKey.Substring(1, 8))
            Dim des As New DESCryptoServiceProvider()
            ' FromBase64String replaces the array sized above, and input that is not Base64 ends
            ' up in the Catch block.
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim enc As System.Text.Encoding = System.Text.Encoding.UTF8
            Decrypt = enc.GetString(ms.ToArray())
        Catch ex As Exception
            ' A failed decrypt, such as a wrong key or bad padding, returns the error message as
            ' the result.
            Decrypt = ex.Message()
        End Try
    End Function

    Public Sub setDefault()
        '  save to current file when set to default
        Select Case gChartType


            ' Each case copies the saved default into the scale setting, sets the matching "m"
            ' setting to 0 and sets the globals to fixed values. For example, "F" gives gsF = 70
            ' and gsFm = 0, whatever defaultFreq holds.
            Case "L"
                My.Settings.LineScale = My.Settings.defaultLine
                My.Settings.LineScalem = 0
                gsL = 400
                gsLm = 0


            Case "P"
                My.Settings.PhaseScale = My.Settings.defaultPhase
                My.Settings.PhaseScalem = 0
                gsP = 400
                gsPm = 0

            Case "C"
                My.Settings.CurrentScale = My.Settings.defaultCurrent
                My.Settings.CurrentScalem = 0
                gsC = 1000
                gsCm = 0

            Case "W"
                My.Settings.PowerScale = My.Settings.defaultkW
                My.Settings.PowerScalem = 0
                gsW = 1000
                gsWm = 0

            Case "F"
                My.Settings.FreqScale = My.Settings.defaultFreq
                My.Settings.FreqScalem = 0
                gsF = 70
                gsFm = 0


        End Select

        ' Save runs for every value of gChartType, including one that no case matches.
        My.Settings.Save()


    End Sub


End Module
