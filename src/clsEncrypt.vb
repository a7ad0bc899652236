Imports System
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Public Class clsEncrypt

    ''' <summary>
    ''' Only the first 8 characters are used, encoded as UTF-8 into the DES key. DES needs exactly 8
    ''' key bytes, so text that encodes to any other length makes the cipher setup throw, and the
    ''' catch then returns Nothing.
    ''' </summary>
    Protected key As String = "$&ß*#>F"
    Sub New()

    End Sub
    ''' <summary>
    ''' ToBase64 and FromBase64 use Encoding.Default, the platform's code page. A round trip keeps
    ''' only characters that page can represent. These two methods do not touch the DES routines.
    ''' </summary>
    Function ToBase64(ByVal sText As String) As String
        Dim baText() As Byte
        baText = Encoding.Default.GetBytes(sText)
        Return Convert.ToBase64String(baText)
    End Function
    Function FromBase64(ByVal sText As String) As String
        Dim baText() As Byte
        baText = Convert.FromBase64String(sText)
        Return Encoding.Default.GetString(baText)
    End Function
    Public Function encryptString(ByVal strtext As String) As String
        Return (Encrypt(strtext, Me.key))
    End Function
    Public Function decryptString(ByVal strtext As String) As String
        Return (Decrypt(strtext, Me.key))
    End Function

    ''' <summary>
    ''' Encrypts the UTF-8 bytes of the text with DES, using the key and the fixed IV, and returns
    ''' the result as Base64. Decrypt uses the same IV bytes, so only text made here with the same
    ''' key decrypts back.
    ''' </summary>
    Private Function Encrypt(ByVal strText As String, ByVal strEncrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Try

            byKey = System.Text.Encoding.UTF8.GetBytes(Left(strEncrKey, 8))

            Using des As New DESCryptoServiceProvider()
                Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(strText)

                Dim ms As New MemoryStream()
                Using cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write)

                    cs.Write(inputByteArray, 0, inputByteArray.Length)
                    ' FlushFinalBlock writes the padded last block. Without it, ms would lack the
                    ' final bytes and Decrypt would fail.
                    cs.FlushFinalBlock()

                    Return Convert.ToBase64String(ms.ToArray())
                End Using
            End Using
        Catch ex As Exception
            ' A failure gives Nothing, never text that could pass for a result.
            Return Nothing
        End Try
    End Function


    Private Function Decrypt(ByVal strText As String, ByVal sDecrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        Dim inputByteArray(strText.Length) As Byte

        Try

            byKey = System.Text.Encoding.UTF8.GetBytes(Left(sDecrKey, 8))
            Using des As New DESCryptoServiceProvider()
                ' Input that is not valid Base64 throws here, and the catch turns that into
                ' Nothing.
                inputByteArray = Convert.FromBase64String(strText)

                Dim ms As New MemoryStream()
                Using cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)
                    cs.Write(inputByteArray, 0, inputByteArray.Length)
                    cs.FlushFinalBlock()
                    Dim enc As Encoding = Encoding.UTF8
                    Return enc.GetString(ms.ToArray)
                End Using
            End Using
        Catch ex As Exception
            ' Text that isn't Base64 or wasn't made with this key gives Nothing.
            Return Nothing
        End Try
    End Function
End Class
