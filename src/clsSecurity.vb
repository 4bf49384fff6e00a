Option Strict On
Option Explicit On
Imports System.Data.SqlServerCe
Imports System.Security.Cryptography
Public Class clsSecurity
    ''' <summary>
    ''' Replaced by each testConexion call; after a successful test it is left open, and it is
    ''' closed only when the test fails.
    ''' </summary>
    Public __cnn As SqlCeConnection
    Public __query As String = ""
    Private key_security As String = "CHANGEME"
    ''' <summary>
    ''' Reports whether the connection string works by opening a connection and filling a table from
    ''' usuarios; any exception, whether from opening or from the query, yields False instead of
    ''' propagating.
    ''' </summary>
    Public Function testConexion(_cadena As String) As Boolean
        Try
            __cnn = New SqlCeConnection(_cadena)
            Dim da As SqlCeDataAdapter
            Dim dt As New DataTable
            If (__cnn.State = ConnectionState.Closed) Then
                __cnn.Open()
            End If
            __query = "SELECT * FROM usuarios"
            da = New SqlCeDataAdapter(__query, __cnn)
            da.Fill(dt)
            Return True
        Catch ex As Exception
            If __cnn IsNot Nothing Then __cnn.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Encrypts with TripleDES using the provider's default CBC mode and PKCS7 padding: UTF-8 text
    ''' in, Base64 text out. The ASCII bytes of key_security serve as the IV and must number exactly
    ''' 8, and the decoded key must be 16 or 24 bytes, or the property setters throw.
    ''' </summary>
    Public Function Encriptar(ByVal Input As String) As String
        Dim desKey() As Byte
        Dim desIV() As Byte
        desIV = System.Text.Encoding.ASCII.GetBytes(key_security)
        desKey = Convert.FromBase64String("PLACEHOLDER+TRIPLEDES+KEY+BASE64")
        Dim inputBytes() As Byte = Text.Encoding.UTF8.GetBytes(Input)
        Dim des As New TripleDESCryptoServiceProvider()
        des.Key = desKey : des.IV = desIV
        Return Convert.ToBase64String( _
            des.CreateEncryptor.TransformFinalBlock( _
                inputBytes, 0, inputBytes.Length))
    End Function

    ''' <summary>
    ''' Reverses Encriptar with the same key and IV; bad Base64, wrong padding or a wrong key all
    ''' return an empty string, which callers cannot tell apart from an encrypted empty input.
    ''' </summary>
    Function Desencriptar(ByVal Input As String) As String
        Try
            Dim desKey() As Byte
            Dim desIV() As Byte
            desIV = System.Text.Encoding.ASCII.GetBytes(key_security)
            desKey = Convert.FromBase64String("PLACEHOLDER+TRIPLEDES+KEY+BASE64")
            Dim inputBytes() As Byte = Convert.FromBase64String(Input)
            Dim des As New TripleDESCryptoServiceProvider()
            des.Key = desKey : des.IV = desIV
            Return Text.Encoding.UTF8.GetString( _
                des.CreateDecryptor.TransformFinalBlock( _
                    inputBytes, 0, inputBytes.Length))
        Catch ex As Exception
            Return ""
        End Try

    End Function

End Class
