Imports System.Data.OleDb
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Module generals
    ''' <summary>
    ''' Module-level Jet connections, each pointing at a file in the application's startup folder;
    ''' they are created with the module and shared by all code that uses it.
    ''' </summary>
    Public cn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WordData.xml" & ";Jet OLEDB:Database Password=<database-password>;")
    Public cn2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WordTools.vst" & ";Jet OLEDB:Database Password=<database-password>;")
    Public cn11 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WordTools2.vst" & ";Jet OLEDB:Database Password=<database-password>;")
    Public sHelpFile As String = Application.StartupPath & "\WordForm"
    Public cmd1 As New OleDbCommand
    Public cmd2 As New OleDbCommand
    Public da1 As New OleDbDataAdapter
    Public da2 As New OleDbDataAdapter
    Public ds1 As New DataSet("w1")
    Public dsURDU As New DataSet("URDU")
    Public rd1 As OleDbDataReader
    Public rd2 As OleDbDataReader
    Public PassKey As String = "<pass-key>"
    Public xFile As StreamReader
    Public sText As String

    ''' <summary>
    ''' Derives a 32-byte key from the first 32 bytes of the SHA-512 digest of the password.
    ''' </summary>
    Public Function CreateKey(ByVal strPassword As String) As Byte()
        Dim chrData() As Char = strPassword.ToCharArray
        ' The array sized by the upper bound has one slot per character; an empty password gives
        ' an upper bound of -1 and a zero-length array.
        Dim intLength As Integer = chrData.GetUpperBound(0)
        Dim bytDataToHash(intLength) As Byte
        Dim SHA512 As SHA512Managed
        Dim bytResult() As Byte
        Dim i As Integer
        Dim j As Integer

        For i = 0 To chrData.GetUpperBound(0)
            ' Each character is hashed as one byte taken from its Asc code; a code above 255 makes
            ' CByte throw an OverflowException.
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next
        SHA512 = New SHA512Managed
        bytResult = SHA512.ComputeHash(bytDataToHash)
        Dim bytKey(31) As Byte
        For j = 0 To 31
            bytKey(j) = bytResult(j)
        Next
        Return bytKey
    End Function

    ''' <summary>
    ''' Hashes the same way as CreateKey but takes digest bytes 32 to 47, so the 16-byte IV never
    ''' overlaps the key from bytes 0 to 31.
    ''' </summary>
    Public Function CreateIV(ByVal strPassword As String) As Byte()
        Dim chrData() As Char = strPassword.ToCharArray
        Dim intLength As Integer = chrData.GetUpperBound(0)
        Dim bytDataToHash(intLength) As Byte
        Dim SHA512 As SHA512Managed
        Dim bytResult() As Byte
        Dim i As Integer
        Dim j As Integer

        For i = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next
        SHA512 = New SHA512Managed
        bytResult = SHA512.ComputeHash(bytDataToHash)
        Dim bytIV(15) As Byte
        For j = 32 To 47
            bytIV(j - 32) = bytResult(j)
        Next
        Return bytIV
    End Function

    ''' <summary>
    ''' Reverses eCodeVB: Base64 text is decoded and run through a DES decryptor keyed by the first
    ''' 8 characters of sDecrKey as UTF-8, with an all-zero IV, and the output is read as UTF-8.
    ''' </summary>
    Public Function dCodeVB(ByVal strText As String, ByVal sDecrKey As String) As String
        Dim byKey() As Byte = {}
        Dim sResult As String
        Dim IV() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}
        Dim inputByteArray(strText.Length) As Byte
        Try
            ' DES needs an 8-byte key, so a key that yields fewer or more than 8 UTF-8 bytes makes
            ' CreateDecryptor throw.
            byKey = System.Text.Encoding.UTF8.GetBytes(Left(sDecrKey, 8))
            Dim des As New DESCryptoServiceProvider
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New MemoryStream
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            sResult = encoding.GetString(ms.ToArray)
        Catch ex As Exception
            ' On any failure the exception message becomes the result, so callers receive a string
            ' either way.
            sResult = ex.Message
        End Try
        Return sResult
    End Function

    ''' <summary>
    ''' Uses the same key and IV rule as dCodeVB and returns Base64, so dCodeVB with the same key
    ''' restores the text.
    ''' </summary>
    Public Function eCodeVB(ByVal strText As String, ByVal strEncrKey As String) As String
        Dim byKey() As Byte = {}
        Dim sResult As String
        Dim IV() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}
        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(Left(strEncrKey, 8))
            Dim des As New DESCryptoServiceProvider
            Dim inputByteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(strText)
            Dim ms As New MemoryStream
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            sResult = Convert.ToBase64String(ms.ToArray)
        Catch ex As Exception
            sResult = ex.Message
        End Try
        Return sResult
    End Function

    ''' <summary>
    ''' Subtracts 360 from each character code that the skip rule lets through. Nothing gives an
    ''' empty string, and whitespace-only input is returned unchanged.
    ''' </summary>
    Public Function dCodeX(ByVal sLine As String)
        Dim iC As Long
        Dim sCode As String
        If IsDBNull(sLine) = True Or sLine Is Nothing Then
            dCodeX = ""
            Exit Function
        End If

        If sLine.Trim = "" Then
            dCodeX = sLine
            Exit Function
        End If
        sCode = ""

        Dim ch As Char
        Dim ii As Long
        Dim iKey As Long
        iKey = 360
        ch = Nothing
        For iC = 1 To Len(sLine) Step 1
            ch = CChar(Mid(sLine, iC, 1))
            ii = Asc(ch)
            ' These pass through unchanged: percent, hyphen, underscore, comma (44), tab (9), y
            ' (121), CR (13), LF (10), and any code of 18000 or more or that reaches 18000 after
            ' adding 360.
            If ch = "%" Or ch = "-" Or ch = "_" Or ii = 44 Or ii = 9 Or ii = 121 Or ii = 13 Or ii = 10 Or ii >= 18000 Or ii + iKey >= 18000 Then

            Else
                ii = ii - iKey
            End If
            sCode = sCode & ChrW(ii)
        Next
        dCodeX = sCode
    End Function


    Public Function eCodeX(sLine As String)
        Dim iC As Long
        Dim sCode As String
        If IsDBNull(sLine) = True Or sLine Is Nothing Then
            eCodeX = ""
            Exit Function
        End If

        If sLine.Trim = "" Then
            eCodeX = sLine
            Exit Function
        End If
        sCode = ""

        Dim ch As Char
        Dim ii As Long
        Dim iKey As Long
        iKey = 360
        ch = Nothing
        For iC = 1 To Len(sLine) Step 1
            ch = CChar(Mid(sLine, iC, 1))
            ii = Asc(ch)
            If ch = "%" Or ch = "-" Or ch = "_" Or ii = 44 Or ii = 9 Or ii = 121 Or ii = 13 Or ii = 10 Or ii >= 18000 Or ii + iKey >= 18000 Then

            Else
                ' For example, A (Asc 65) becomes ChrW(425), while a comma stays a comma.
                ii = ii + iKey
            End If
            sCode = sCode & ChrW(ii)
        Next
        eCodeX = sCode
    End Function

End Module
