Imports System
Imports System.Text
Imports System.Security
Imports System.Security.Cryptography
''' <summary>
''' Hashes a string with MD5 rather than encrypting it, so the result cannot be turned back into the
''' input.
''' </summary>
Public Class Security
    ''' <summary>Encrypts the cleanString and returns the encrypted string.</summary>
    Public Shared Function Encrypt(ByVal cleanString As String) As String
        Dim strReturn As String
        Try
            'Encrypt the CleanString argument
            Dim bytValue() As Byte = New UnicodeEncoding().GetBytes(cleanString)
            Dim md5 As HashAlgorithm = CType(CryptoConfig.CreateFromName("MD5"), HashAlgorithm)
            Dim hash As Byte() = md5.ComputeHash(bytValue)
            ' The 16-byte digest becomes uppercase hex pairs joined by hyphens, 47 characters;
            ' after any exception strReturn stays Nothing and that is returned.
            strReturn = System.BitConverter.ToString(hash)
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.SECURITY_ERROR, "Error encrypting the password.")
        End Try
        Return strReturn
    End Function
End Class
