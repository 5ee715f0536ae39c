Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Reversible encryption of the values the program stores (user and e-mail passwords, the
''' registration values): AES over the UTF-8 text, written as Base64.
''' </summary>
Public Class Encr_Descr_Class
    ''' <summary>
    ''' CreateAes derives both the key and the IV from this text, so changing it makes Decrypt fail
    ''' on every value already stored.
    ''' </summary>
    Private Shared ReadOnly KeyText As String = "Classes.Encr_Descr_Class"

    ''' <summary>
    ''' The SHA-256 hash gives the 32-byte key, so this is AES-256. The MD5 hash gives the 16 bytes
    ''' the CBC IV needs. Both are recomputed on each call, so Encrypt and Decrypt always agree.
    ''' </summary>
    Private Shared Function CreateAes() As Aes
        Dim A As Aes = Aes.Create()
        Using Sha As SHA256 = SHA256.Create()
            A.Key = Sha.ComputeHash(Encoding.UTF8.GetBytes(KeyText))
        End Using
        Using Md As MD5 = MD5.Create()
            A.IV = Md.ComputeHash(Encoding.UTF8.GetBytes(KeyText))
        End Using
        A.Mode = CipherMode.CBC
        A.Padding = PaddingMode.PKCS7
        Return A
    End Function

    Public Shared Function Encrypt(ByVal Text As String) As String
        ' Nothing is treated as the empty string. PKCS7 still pads it to one 16-byte block, so the
        ' result is 24 Base64 characters, not empty.
        Dim Plain As Byte() = Encoding.UTF8.GetBytes(If(Text, ""))
        Using A As Aes = CreateAes(), Enc As ICryptoTransform = A.CreateEncryptor()
            Return Convert.ToBase64String(Enc.TransformFinalBlock(Plain, 0, Plain.Length))
        End Using
    End Function

    Public Shared Function Decrypt(ByVal Text As String) As String
        ' Empty or Nothing returns "" without decrypting. Text that is not Base64, or that fails
        ' to unpad, throws, and callers must catch it.
        If String.IsNullOrEmpty(Text) Then
            Return ""
        End If
        Dim Cipher As Byte() = Convert.FromBase64String(Text)
        Using A As Aes = CreateAes(), Dec As ICryptoTransform = A.CreateDecryptor()
            Return Encoding.UTF8.GetString(Dec.TransformFinalBlock(Cipher, 0, Cipher.Length))
        End Using
    End Function
End Class
