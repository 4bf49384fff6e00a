''' <summary>
''' The mail service's reply: code 201 when the mail was sent, and a message.
''' </summary>
Public Class NResponse
    Public Property code As Integer
    Public Property message As String
End Class
