' Backs up and restores the application's SQL Server Compact database, which is kept in a Solfeno
' subfolder under the user's ApplicationData folder. Two picker buttons fill the path text boxes,
' and the backup and import handlers then read those boxes. Backup copies the live
' bdpventlavan.sdf into the chosen folder under a timestamped name. Import first opens the chosen
' .sdf with encrypted connection settings and requires at least one row in its usuarios table.
' After the user confirms, it copies the file to bdpventlavanTmp.sdf, not to the file that backup
' reads.
Imports System.IO
Imports System.Data.SqlServerCe
Imports System.ComponentModel

Public Class frmRespaldo

    ''' <summary>
    ''' Only fills in the import path; the file itself is checked later, in btnImportar_Click.
    ''' </summary>
    Private Sub btnSectImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSectImporta.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtRutaImporta.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnSelectRespaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectRespaldo.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtRutaRespalda.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btnRespaldar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRespaldar.Click

        ' An empty path shows a prompt and copies nothing.
        If Not txtRutaRespalda.Text = "" Then

            Dim sArchivoAcopiar As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Solfeno\bdpventlavan.sdf"
            ' The stamp runs day-month-year-hour-minute-second, so two backups to the same folder
            ' within one second get the same name; CopyFile, which does not overwrite, then throws
            ' and lands in the catch.
            Dim sMarca As String = DateTime.Now.ToString("dd-MM-yyyy-HH-mm-ss")
            Dim sRutaAcopiarA As String = txtRutaRespalda.Text & "\Respaldo" & sMarca & ".sdf"
            Try
                My.Computer.FileSystem.CopyFile(sArchivoAcopiar, sRutaAcopiarA)
                MessageBox.Show("Respaldo correcto ha sido guardado como Respaldo" & sMarca)
                ' Clearing the path means the next backup needs the folder picked again.
                txtRutaRespalda.Text = ""
            Catch ex As Exception
                MessageBox.Show("Error,Verifique ruta seleccionada antes de continuar")
            End Try

        Else
            MessageBox.Show("Seleccione una ruta donde se guardará el respaldo")
        End If

    End Sub

    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click

        Dim v_bandera As Boolean = False
        Dim f_destino As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Solfeno\bdpventlavanTmp.sdf"
        Dim f_origen As String = txtRutaImporta.Text
        Dim SCon As SqlCeConnection
        Dim Adapta As SqlCeDataAdapter
        Dim dts As DataTable
        ' Both tests must pass, and the extension comparison is case-sensitive, so a name ending
        ' in ".SDF" gets the wrong-file message.
        If f_origen <> "" And Path.GetExtension(f_origen) = ".sdf" Then
            'verificamos q sea un archivo  SDF

            Try
                ' Opening with these settings is what tells a matching backup apart: a file that
                ' cannot be opened, or that lacks a usuarios table, throws and lands in the catch.
                SCon = New SqlCeConnection("Data Source=" & f_origen & "; Encrypt Database=True; File Mode=Read Write;Persist Security Info=False;   Password=YOUR_DB_PASSWORD")
                dts = New DataTable
                Adapta = New SqlCeDataAdapter("select * FROM usuarios", SCon)
                Adapta.Fill(dts)
                SCon.Close()
                ' A readable file with an empty usuarios table leaves v_bandera False, and the
                ' handler returns without showing any message.
                If dts.Rows.Count > 0 Then
                    'si existen usuarios en la data seleccionada
                    v_bandera = True
                End If

            Catch ex As Exception
                v_bandera = False
                MessageBox.Show("Error,La data seleccionada no es la respaldada. Verifique antes de continuar")
            End Try


            If v_bandera Then

                Try
                    Dim RESULTADO As MsgBoxResult = MessageBox.Show("¿Está seguro que desea reemplazar datos ?",
                    "Sistema",
                    MessageBoxButtons.OKCancel,
                    MessageBoxIcon.Information)

                    If RESULTADO = MsgBoxResult.Ok Then

                        ' CopyFile does not overwrite, so an existing temporary file is deleted
                        ' first.
                        If My.Computer.FileSystem.FileExists(f_destino) = True Then
                            My.Computer.FileSystem.DeleteFile(f_destino)
                        End If
                        My.Computer.FileSystem.CopyFile(f_origen, f_destino)
                        MessageBox.Show("Se ha remplazado correctamente los datos, recuerde volver a ingresar con los usuarios creados del nuevo reemplazo. Los cambios serán reflejados en el nuevo inicio de sesión")
                        ' The path is cleared whether the user confirms or cancels.
                        txtRutaImporta.Text = ""
                    Else
                        MessageBox.Show("Se canceló operación")
                        txtRutaImporta.Text = ""
                    End If

                Catch ex As Exception

                    MessageBox.Show("Error,Verifique ruta seleccionada antes de continuar")
                End Try
            End If
        Else
            MessageBox.Show("Error, archivo incorrecto, seleccione un archivo correcto y luego continúe")
        End If

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub
End Class
