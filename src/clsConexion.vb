Imports System.Data.SqlServerCe
Public Class clsConexion
    Public _cadena As String
    Private _c As New SqlCeConnection("Data Source=" & Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Solfeno\bdpventlavan.sdf; Encrypt Database=True; File Mode=Read Write;Persist Security Info=False;   Password=CHANGE_ME")
    Public _query As String = ""
    Public Function _cnn() As SqlCeConnection
        Return _c
    End Function
    ''' <summary>
    ''' If the temporary file exists, it replaces the database: the main file is deleted first, then
    ''' the temporary one is moved into its place. This runs on every new clsConexion. A missing
    ''' main file is not deleted, so the temporary one still moves into its place.
    ''' </summary>
    Public Sub New()
        Dim BD As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Solfeno\bdpventlavan.sdf"
        Dim BDTmp As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Solfeno\bdpventlavanTmp.sdf"
        If My.Computer.FileSystem.FileExists(BDTmp) Then
            If My.Computer.FileSystem.FileExists(BD) Then My.Computer.FileSystem.DeleteFile(BD)
            My.Computer.FileSystem.MoveFile(BDTmp, BD)
        End If
        _c = New SqlCeConnection("Data Source=" & BD & "; Encrypt Database=True; File Mode=Read Write;Persist Security Info=False;   Password=CHANGE_ME")
    End Sub

End Class
