Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Reversible encryption of short texts such as passwords (ConfServidor.xml CLAVE, user passwords).
''' TripleDES with a fixed key kept in this class; the result is Base64 text.
''' </summary>
Public Class Encriptacion

    Private Const _clave As String = "PRD.EntidadNegocio.General"

    ''' <summary>
    ''' Builds the TripleDES provider with the key derived from the fixed key text.
    ''' </summary>
    Private Function CrearProveedor() As TripleDESCryptoServiceProvider
        Dim proveedor As New TripleDESCryptoServiceProvider
        Using md5 As New MD5CryptoServiceProvider
            proveedor.Key = md5.ComputeHash(Encoding.UTF8.GetBytes(_clave))
        End Using
        proveedor.Mode = CipherMode.ECB
        proveedor.Padding = PaddingMode.PKCS7
        Return proveedor
    End Function

    ''' <summary>
    ''' Encrypts the text and returns it as Base64. Nothing is taken as an empty text.
    ''' </summary>
    Public Function Encrypt(ByVal texto As String) As String
        Dim datos As Byte() = Encoding.UTF8.GetBytes(If(texto, String.Empty))
        Using proveedor As TripleDESCryptoServiceProvider = CrearProveedor()
            Using transformador As ICryptoTransform = proveedor.CreateEncryptor()
                Return Convert.ToBase64String(transformador.TransformFinalBlock(datos, 0, datos.Length))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Decrypts a Base64 text written by Encrypt. An empty text reads back as an empty text.
    ''' </summary>
    Public Function Decrypt(ByVal texto As String) As String
        If String.IsNullOrEmpty(texto) Then Return String.Empty
        Dim datos As Byte() = Convert.FromBase64String(texto)
        Using proveedor As TripleDESCryptoServiceProvider = CrearProveedor()
            Using transformador As ICryptoTransform = proveedor.CreateDecryptor()
                Return Encoding.UTF8.GetString(transformador.TransformFinalBlock(datos, 0, datos.Length))
            End Using
        End Using
    End Function
End Class
