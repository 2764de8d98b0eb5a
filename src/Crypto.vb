Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Cifra e decifra os textos guardados (config.ini, licenças, senhas de servidores.xml) com DES em
''' modo CBC, preenchimento PKCS7 e texto em Base64. Encrypt("") dá "fDFceYXIaQw=", o valor da
''' licença vazia.
''' </summary>
Module Crypto
    Private ReadOnly chave As Byte() = Encoding.ASCII.GetBytes("Bu5c@3m4")
    Private ReadOnly vetor As Byte() = {153, 52, 152, 73, 7, 50, 53, 110}

    Public Function Encrypt(ByVal texto As String) As String
        Using des As New DESCryptoServiceProvider
            Dim dados As Byte() = Encoding.UTF8.GetBytes(texto)
            Return Convert.ToBase64String(des.CreateEncryptor(chave, vetor).TransformFinalBlock(dados, 0, dados.Length))
        End Using
    End Function

    Public Function Decrypt(ByVal texto As String) As String
        Using des As New DESCryptoServiceProvider
            Dim dados As Byte() = Convert.FromBase64String(texto)
            Return Encoding.UTF8.GetString(des.CreateDecryptor(chave, vetor).TransformFinalBlock(dados, 0, dados.Length))
        End Using
    End Function
End Module
