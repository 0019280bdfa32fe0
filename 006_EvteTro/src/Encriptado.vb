Imports System.Text
Imports System.Security.Cryptography
Imports System.IO

Public Class Encriptado
    Private Const SALT As String = "SALT_PLACEHOLDER"

    Public Function EncryptFile(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String)
        Dim fsInput As New FileStream(sInputFilename, FileMode.Open, FileAccess.Read)
        Dim fsEncrypted As New FileStream(sOutputFilename, FileMode.Create, FileAccess.Write)
        Dim DES As New DESCryptoServiceProvider()

        DES.Key = ASCIIEncoding.ASCII.GetBytes(sKey)
        DES.IV = ASCIIEncoding.ASCII.GetBytes(sKey)
        Dim desencrypt As ICryptoTransform = DES.CreateEncryptor()
        Dim cryptostream As New CryptoStream(fsEncrypted, desencrypt, CryptoStreamMode.Write)

        Dim bytearrayinput(fsInput.Length - 1) As Byte
        fsInput.Read(bytearrayinput, 0, bytearrayinput.Length)
        fsInput.Close()
        cryptostream.Write(bytearrayinput, 0, bytearrayinput.Length)
        cryptostream.Close()
        Return True
    End Function

    Public Function DesEncriptado(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String) As Boolean

        Dim DES As New DESCryptoServiceProvider()

        DES.Key = ASCIIEncoding.ASCII.GetBytes(sKey)
        DES.IV = ASCIIEncoding.ASCII.GetBytes(sKey)

        Dim fsread As New FileStream(sInputFilename, FileMode.Open, _
            FileAccess.Read)
        Dim desencrypt As ICryptoTransform = DES.CreateDecryptor()
        Dim cryptostreamDecr As New CryptoStream(fsread, desencrypt, _
            CryptoStreamMode.Read)
        Dim fsDecrypted As New StreamWriter(sOutputFilename)

        fsDecrypted.Write(New StreamReader(cryptostreamDecr).ReadToEnd())
        fsDecrypted.Flush()
        fsDecrypted.Close()
        fsread.Close()

        Return True
    End Function


End Class
