Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Win32
Module Des3
    ''' <summary>
    ''' Both functions share this key and IV, so Des3DecodeCBC only recovers data that Des3EncodeCBC
    ''' produced with the same pair.
    ''' </summary>
    Dim key As Byte() = Convert.FromBase64String("PLACEHOLDER3DESKEYBASE64REPLACE0")
    Dim iv As Byte() = New Byte() {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}


    Function Des3EncodeCBC(ByVal data As Byte()) As Byte()
        Dim ms As MemoryStream = New MemoryStream()
        Dim tdsp As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider()
        tdsp.Mode = CipherMode.CBC
        tdsp.Padding = PaddingMode.PKCS7
        Dim cs As CryptoStream = New CryptoStream(ms, tdsp.CreateEncryptor(key, iv), CryptoStreamMode.Write)
        cs.Write(data, 0, data.Length)
        ' FlushFinalBlock writes the final PKCS7-padded block. ToArray still returns the buffer
        ' after the MemoryStream is closed.
        cs.FlushFinalBlock()
        cs.Close()
        ms.Close()
        Return ms.ToArray()
    End Function


    Function Des3DecodeCBC(ByVal data As Byte()) As Byte()
        Dim ms As MemoryStream = New MemoryStream(data)
        Dim tdsp As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider()
        tdsp.Mode = CipherMode.CBC
        tdsp.Padding = PaddingMode.PKCS7
        Dim cs As CryptoStream = New CryptoStream(ms, tdsp.CreateDecryptor(key, iv), CryptoStreamMode.Read)
        Dim result As MemoryStream = New MemoryStream()
        ' Reading through the decryptor strips the PKCS7 padding. Input whose padding does not
        ' check out makes the read throw a CryptographicException.
        cs.CopyTo(result)
        Return result.ToArray()
    End Function
End Module
