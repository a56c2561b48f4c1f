Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' How BackgroundWorker1_ProgressChanged presents a ProgressUpdate.
''' </summary>
Public Enum ProgressType
    AppendLogText
    StatusLabel
    ProgressBarMax
    ProgressBarValue
End Enum

''' <summary>
''' State shared by the forms: the web service session, the long-lived Fishbowl session, and
''' whether closing the main form ends the program.
''' </summary>
Public Module Globals
    Public MyWebService As WebService
    Public MyFishbowl As New FishbowlAPI
    Public allowExit As Boolean = False

    ''' <summary>
    ''' Encrypts a password for the settings file with the Windows user's data protection key;
    ''' the result is Base64 text. "" stays "".
    ''' </summary>
    Public Function encryptString(ByVal plainText As String) As String
        If String.IsNullOrEmpty(plainText) Then Return ""
        Return Convert.ToBase64String(ProtectedData.Protect(Encoding.UTF8.GetBytes(plainText), Nothing, DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' Reverses encryptString. A value that was never encrypted, such as a setting's default,
    ''' comes back unchanged.
    ''' </summary>
    Public Function decryptString(ByVal cipherText As String) As String
        If String.IsNullOrEmpty(cipherText) Then Return ""
        Try
            Return Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(cipherText), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is CryptographicException
            Return cipherText
        End Try
    End Function

    ''' <summary>
    ''' The password hash the web service checks: SHA-256 of the UTF-8 text, as lower-case hex.
    ''' </summary>
    Public Function GetHashOfString(ByVal text As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return String.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes(If(text, ""))).Select(Function(b) b.ToString("x2")))
        End Using
    End Function
End Module
