Imports System
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Namespace Tracker
Public Class Crypto
    Private Shared sKey As String = "YOUR_KEY"

    'Encrypt a string using DES algorithm   
    Public Shared Function [Encrypt](ByVal pToEncrypt As String) As String


        Return Encrypt(pToEncrypt, sKey) 'TRANSFER TO WORKING FUNCTION
    End Function

    'Encrypt a string using DES algorithm   
    Public Shared Function [Encrypt](ByVal pToEncrypt As String, ByVal sKey As String) As String


        'TEST AND RETURN EMPTY STRING
        If pToEncrypt = "" Then
            Return pToEncrypt
        End If

        'CREATE NEW 
        Dim DES As New DESCryptoServiceProvider

        ' convert string to byte array    
        Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(pToEncrypt)

        ' set the Key and the IV   
        DES.Key = Encoding.ASCII.GetBytes(sKey)

        DES.IV = Encoding.ASCII.GetBytes(sKey)

        ' encrypt the given block of clear text   
        Dim ms As New MemoryStream()

        'CALL TO NEW CRYPTO STREAM PASSING IN MEMORY STREAM
        Dim cs As New CryptoStream(ms, DES.CreateEncryptor(), CryptoStreamMode.Write)

        ' Write encrypted string to memory stream, then flush/close
        cs.Write(inputByteArray, 0, inputByteArray.Length)

        cs.FlushFinalBlock()

        ' return encoded string as return value   
        Dim b As Byte
        Dim ret As New StringBuilder()

        'ITERATE THROUGH THE ARRAY ADDING EACH VALUE TO THE STRINGBUILDER
        For Each b In ms.ToArray()

            ret.AppendFormat("{0:X2}", b)

        Next
        'RETURN ENCRYPTED STRING TO CALLING FUNCTION
        Return ret.ToString

    End Function

    'Decrypt a string using DES algorithm      
    Public Shared Function [Decrypt](ByVal pToDecrypt As String) As String

        Return [Decrypt](pToDecrypt, sKey) 'TRANSFER TO WORKING FUNCTION

    End Function   

    'Decrypt a string using DES algorithm      
    Public Shared Function [Decrypt](ByVal pToDecrypt As String, ByVal sKey As String) As String

        'TEST PASSED STRING
        'IF NOTHING, RESPOND WITH NOTHING
        If pToDecrypt = "" Then
            Return pToDecrypt
        End If

        'CREATE NEW DES CRYPTOSERVICEPROVIDER
        Dim des As New DESCryptoServiceProvider

        ' set the Key and the IV   
        des.Key = Encoding.ASCII.GetBytes(sKey)

        des.IV = Encoding.ASCII.GetBytes(sKey)

        ' decrypt the given block of cipher text   
        Dim ms As New MemoryStream()

        'ASSIGN MEMORY STREAM TO NEW CRYPTO STREAM
        Dim cs As New CryptoStream(ms, des.CreateDecryptor(), CryptoStreamMode.Write)

        ' Variable representing key byte stream value from string broken up into byte array
        Dim sBuilder As New StringBuilder()

        ' Variable representing a separate byte array for each byte value inside the encrypted stream   
        Dim inputByteArray((pToDecrypt.Length / 2) - 1) As Byte

        'INITIATE BYTE ARRAY TO CONVERTED STRING VALUES
        For x As Integer = 0 To (pToDecrypt.Length() / 2) - 1

            Dim y As Integer = _
            Convert.ToInt32(pToDecrypt.Substring(x * 2, 2), 16)

            inputByteArray(x) = CType(y, Byte)

        Next

        cs.Write(inputByteArray, 0, inputByteArray.Length)

        cs.FlushFinalBlock()

        ' Returns the un-encrypted value   
        Dim ret As String
        Dim bytes As Byte

        'TAKE EACH VALUE OF DECODED BYTE STREAM STRING AND ADD TO THE RETURN OUTPUT
        For Each bytes In ms.ToArray
            ret = bytes.ToString

            sBuilder.Append((Microsoft.VisualBasic.ChrW(CInt(ret))))

        Next

        'RETURN DE-CRYPTED
        Return sBuilder.ToString()

    End Function

End Class
End Namespace
