' Stand-in for the maker's licence and sync service client, which cannot be had. As a licence server
' it always refuses: this copy is neither registered nor in demo, and no purchase is ever validated
' (TFR is never 201; FERT says why). sendDataEx and Send, the sync uploads, are reached only when
' SENDREMOTE is on, which frmLogin turns off at start; with no server to reach they send nothing.
Imports System.Security.Cryptography
Imports System.Text

Public Class NService
    Public Property ADESCRIPCION As String
    Public Property ADOCUMENTO As String
    Public Property AFECHA As String
    Public Property TFR As Integer
    Public Property FERT As String

    Public Function isRegSis() As Boolean
        Return False
    End Function

    Public Function isRegDemo() As Boolean
        Return False
    End Function

    ''' <summary>An id of this machine: a hash of its name and its user.</summary>
    Public Function getMachine() As String
        Using sha As SHA1 = SHA1.Create()
            Dim hash As Byte() = sha.ComputeHash(Encoding.UTF8.GetBytes(Environment.MachineName & "|" & Environment.UserName))
            Return BitConverter.ToString(hash, 0, 8).Replace("-", "")
        End Using
    End Function

    Public Sub register()
        Refuse()
    End Sub

    Public Sub validateBuy()
        Refuse()
    End Sub

    Private Sub Refuse()
        TFR = 403
        FERT = "El servidor de licencias no acepta esta copia: no está registrada."
    End Sub

    Public Sub sendDataEx(ByVal data As Object)
    End Sub

    Public Sub Send(ByVal data As Object)
    End Sub
End Class

''' <summary>What the program hands to the sync calls: Base64 of the UTF-8 JSON of one change.</summary>
Public Class ParamsRemote
    Public value As String
End Class
