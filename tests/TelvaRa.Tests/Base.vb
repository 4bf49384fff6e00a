Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test starts from: a database of its own, made from the program's base script and brought
''' up to date by the login's modificaBase, as the program's start does.
''' </summary>
Public Module Base
    Private ReadOnly Carpeta As String = IniciaCarpeta()

    Private Function IniciaCarpeta() As String
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Path.GetTempPath(), "telvara-tests-" & Process.GetCurrentProcess().Id))
        Dim dir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Solfeno")
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Public ReadOnly Property Archivo As String
        Get
            Return Path.Combine(Carpeta, "bdpventlavan.sdf")
        End Get
    End Property

    ''' <summary>Empties the database in place (the program's open connections stay valid) and lays the base again.</summary>
    Public Sub Nueva(Optional ByVal actualiza As Boolean = True)
        Using cn As New SqliteConnection("Data Source=" & Archivo)
            cn.Open()
            Dim tablas As New List(Of String)
            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table' AND name<>'sqlite_sequence'", cn)
                Using rd = cmd.ExecuteReader()
                    While rd.Read()
                        tablas.Add(rd.GetString(0))
                    End While
                End Using
            End Using
            For Each t As String In tablas
                Ejecuta(cn, "DROP TABLE [" & t & "]")
            Next
            Ejecuta(cn, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bdpventlavan.sql")))
        End Using
        If actualiza Then
            Dim login As New frmLogin
            login.modificaBase()
        End If
    End Sub

    ''' <summary>Runs SQL straight on the database file, to set up or read what a test needs.</summary>
    Public Function Consulta(ByVal sql As String) As DataTable
        Using cn As New SqliteConnection("Data Source=" & Archivo)
            cn.Open()
            Dim dt As New DataTable
            Using da As New SqliteDataAdapter(sql, cn)
                da.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    Private Sub Ejecuta(ByVal cn As SqliteConnection, ByVal sql As String)
        Using cmd As New SqliteCommand(sql, cn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Runs accion, answering every message box it shows with respuesta; returns the texts shown.
    ''' </summary>
    Public Function ConMensajes(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.OK) As List(Of String)
        Dim textos As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       textos.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       f.DialogResult = respuesta
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            accion()
        Finally
            t.Stop()
        End Try
        Return textos
    End Function

    ''' <summary>Runs accion under Chile's culture (es-CL), whose decimal separator is the comma.</summary>
    Public Sub EnChile(ByVal accion As Action)
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-CL")
        Try
            accion()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    ''' <summary>Runs accion answering the name InputBox with nombre and the FolderBrowserDialog with carpeta.</summary>
    Public Sub ConDialogos(ByVal carpeta As String, ByVal nombre As String, ByVal accion As Action)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "DialogForm" Then
                                       Dim d = f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                       If TypeOf d Is FolderBrowserDialog Then
                                           DirectCast(d, FolderBrowserDialog).SelectedPath = carpeta
                                           f.DialogResult = DialogResult.OK
                                       End If
                                   ElseIf f.Text = "Nombre" AndAlso f.Modal Then
                                       f.Controls.OfType(Of TextBox).Single().Text = nombre
                                       f.DialogResult = DialogResult.OK
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            accion()
        Finally
            t.Stop()
        End Try
    End Sub
End Module
