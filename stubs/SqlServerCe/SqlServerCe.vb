' Stand-in for Microsoft SQL Server Compact 4.0 (System.Data.SqlServerCe), which is native Windows code.
' It keeps the real names and only the members the program calls, hands the work to SQLite through
' Mono.Data.Sqlite, and turns the SQL Server Compact dialect of the program's SQL into SQLite's.
Imports System.Data
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim origen As String = Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            Inner = New SqliteConnection("Data Source=" & origen.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        ''' <summary>
        ''' Opens the base. A datetime column holds a date written without its time as that day at 00:00:00, as SQL
        ''' Server Compact does; this connection's triggers add the time that SQLite, keeping the text, would not.
        ''' </summary>
        Public Sub Open()
            Inner.Open()
            Dim triggers As New List(Of String)
            Using cmd As New SqliteCommand("SELECT m.name, c.name FROM sqlite_master m, pragma_table_info(m.name) c WHERE m.type='table' AND lower(c.type)='datetime'", Inner)
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    While rd.Read()
                        For Each evento As String In {"INSERT", "UPDATE"}
                            triggers.Add(String.Format("CREATE TEMP TRIGGER IF NOT EXISTS [{2}_{0}_{1}] AFTER {2} ON main.[{0}] WHEN NEW.[{1}] GLOB '[0-9][0-9][0-9][0-9]-[0-9][0-9]-[0-9][0-9]' " &
                                                       "BEGIN UPDATE [{0}] SET [{1}] = NEW.[{1}] || ' 00:00:00' WHERE rowid = NEW.rowid; END", rd.GetString(0), rd.GetString(1), evento))
                        Next
                    End While
                End Using
            End Using
            For Each trigger As String In triggers
                Using cmd As New SqliteCommand(trigger, Inner)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Friend ReadOnly Items As New List(Of SqliteParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Common.DbParameter
            Return Add(New SqliteParameter(parameterName, value))
        End Function

        Public Function Add(ByVal parameterName As String, ByVal type As SqlDbType) As Common.DbParameter
            Return Add(New SqliteParameter(parameterName, DbType.String))
        End Function

        Private Function Add(ByVal p As SqliteParameter) As SqliteParameter
            Items.Add(p)
            Return p
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class

    Public Class SqlCeCommand
        Public Property CommandText As String
        Public Property Connection As SqlCeConnection
        Public ReadOnly Property Parameters As New SqlCeParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(Translate(CommandText), Connection.Inner)
            For Each p As SqliteParameter In Parameters.Items
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            If Translate(CommandText).Trim() = "" Then Return 0
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>SQL Server Compact's dialect, as the program writes it, into SQLite's.</summary>
        Friend Shared Function Translate(ByVal sql As String) As String
            Const O As RegexOptions = RegexOptions.IgnoreCase
            Dim s As String = If(sql, "")
            ' Settings SQLite has no use for: explicit ids go into an INTEGER PRIMARY KEY as they are,
            ' and its column types are only affinities.
            s = Regex.Replace(s, "SET\s+IDENTITY_INSERT[^;]*;?", "", O)
            Dim reseed As Match = Regex.Match(s, "^\s*ALTER\s+TABLE\s+\[?(\w+)\]?\s+ALTER\s+COLUMN\s+\[?\w+\]?\s+IDENTITY\b", O)
            If reseed.Success Then Return "DELETE FROM sqlite_sequence WHERE name='" & reseed.Groups(1).Value & "'"
            If Regex.IsMatch(s, "^\s*ALTER\s+TABLE\s+\S+\s+ALTER\s+COLUMN\b", O) Then Return ""
            s = Regex.Replace(s, "\bint\s+NOT\s+NULL\s+PRIMARY\s+KEY\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)", "INTEGER PRIMARY KEY AUTOINCREMENT", O)
            s = Regex.Replace(s, "\bgetdate\s*\(\s*\)", "(datetime('now','localtime'))", O)
            s = Regex.Replace(s, "\bCONVERT\s*\(\s*nvarchar\s*\(\s*\d+\s*\)\s*,\s*([\w.\[\]]+)\s*,\s*121\s*\)", "strftime('%Y-%m-%d %H:%M:%f',$1)", O)
            s = Regex.Replace(s, "\bAS\s+varbinary\s*\(\s*\d+\s*\)", "AS BLOB", O)
            s = Regex.Replace(s, "\)\s*\+\s*(?=COALESCE\s*\(|')", ")||", O)
            s = Regex.Replace(s, "\bFROM\s+information_schema\.columns\s+WHERE\s+Table_Name\s*=\s*(@\w+)\s+AND\s+Column_Name\s*=\s*(@\w+)",
                              "FROM (SELECT m.name AS TABLE_NAME, c.name AS COLUMN_NAME, lower(c.type) AS DATA_TYPE FROM sqlite_master m, pragma_table_info(m.name) c WHERE m.type='table') WHERE TABLE_NAME=$1 COLLATE NOCASE AND COLUMN_NAME=$2 COLLATE NOCASE", O)
            s = Regex.Replace(s, "\bFROM\s+information_schema\.tables\s+WHERE\s+TABLE_NAME\s*=\s*(@\w+)",
                              "FROM (SELECT name AS TABLE_NAME FROM sqlite_master WHERE type='table') WHERE TABLE_NAME=$1 COLLATE NOCASE", O)
            ' SQL Server resolves a bare ORDER BY name against the select list first; SQLite needs it qualified.
            Dim orden As Match = Regex.Match(s, "\border\s+by\s+(\w+)\b(?!\s*\.)", O)
            Dim columna As Match = Regex.Match(s.Substring(0, Math.Max(0, orden.Index)), "\b\w+\." & orden.Groups(1).Value & "\b", O)
            If orden.Success AndAlso columna.Success Then s = s.Remove(orden.Groups(1).Index, orden.Groups(1).Length).Insert(orden.Groups(1).Index, columna.Value)
            Dim top As Match = Regex.Match(s, "\btop\s*\(\s*(\d+)\s*\)", O)
            If top.Success Then s = s.Remove(top.Index, top.Length).TrimEnd().TrimEnd(";"c) & " LIMIT " & top.Groups(1).Value
            Return s
        End Function
    End Class

    Public Class SqlCeDataAdapter
        Public Property SelectCommand As SqlCeCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlCeConnection)
            SelectCommand = New SqlCeCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>
        ''' Fills the table as SQL Server Compact types it: whole numbers come as Integer, not as SQLite's Long, and a
        ''' column with any decimal value as Double, though SQLite types a computed column from its first value.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim filas As New List(Of Object())
            Using cmd As SqliteCommand = SelectCommand.ToSqlite()
                Dim cerrada As Boolean = cmd.Connection.State = ConnectionState.Closed
                If cerrada Then cmd.Connection.Open()
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    Dim tipos As New List(Of Type)
                    For i As Integer = 0 To rd.FieldCount - 1
                        tipos.Add(rd.GetFieldType(i))
                    Next
                    While rd.Read()
                        Dim valores(rd.FieldCount - 1) As Object
                        rd.GetValues(valores)
                        filas.Add(valores)
                        For i As Integer = 0 To rd.FieldCount - 1
                            If TypeOf valores(i) Is Double Then tipos(i) = GetType(Double)
                        Next
                    End While
                    Dim nombres As New List(Of String)
                    For i As Integer = 0 To rd.FieldCount - 1
                        ' A repeated name gets a number, as a data adapter names it.
                        Dim nombre As String = rd.GetName(i), n As Integer = 0
                        While nombres.Contains(nombre, StringComparer.OrdinalIgnoreCase)
                            n += 1
                            nombre = rd.GetName(i) & n
                        End While
                        nombres.Add(nombre)
                        If Not dataTable.Columns.Contains(nombre) Then
                            dataTable.Columns.Add(nombre, If(tipos(i) Is GetType(Long), GetType(Integer), tipos(i)))
                        End If
                    Next
                End Using
                If cerrada Then cmd.Connection.Close()
            End Using
            For Each fila As Object() In filas
                dataTable.Rows.Add(fila)
            Next
            Return filas.Count
        End Function
    End Class

End Namespace
