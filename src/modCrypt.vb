' Turns a string into its MD5 hash, written as 32 uppercase hex characters.
Imports System.Text
Imports System.Security.Cryptography

Module modCrypt
    Function MD5StringHash(ByVal strString As String) As String
        Dim md5ServProv As MD5CryptoServiceProvider
        Dim btHash1() As Byte
        Dim btHash2() As Byte
        Dim strSTringHash As String = ""
        Dim strTemp As String = ""

        md5ServProv = New MD5CryptoServiceProvider()
        ' ASCII encoding turns every non-ASCII character into "?" before hashing.
        btHash1 = ASCIIEncoding.ASCII.GetBytes(strString)
        btHash2 = md5ServProv.ComputeHash(btHash1)

        For i As Integer = 0 To btHash2.Length - 1
            strTemp = Hex(btHash2(i))

            ' Hex drops leading zeros: byte 10 gives "A", which is padded to "0A" so that every
            ' byte takes two characters.
            If Len(strTemp) = 1 Then
                strTemp = "0" & strTemp
            End If

            strSTringHash += strTemp
        Next

        Return strSTringHash
    End Function
End Module
