' The stand-in SQL Server's engine: rewrites the T-SQL that this program and LINQ to SQL send into
' SQLite's dialect, runs stored procedures from their CREATE PROCEDURE scripts, and types result
' columns from the schema and the T-SQL as SQL Server would.
Imports System.Globalization
Imports Mono.Data.Sqlite

Public Class Database

    Public Shared Property Folder As String
    Private Shared ReadOnly Opened As New Dictionary(Of String, Database)(StringComparer.OrdinalIgnoreCase)

    Public Property Path As String
    Public ReadOnly Property Procedures As New Dictionary(Of String, Procedure)(StringComparer.OrdinalIgnoreCase)
    ' Table name to its IDENTITY column.
    Public ReadOnly Property Identities As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ' Column name to its declared T-SQL type, over every table, and table.column to its own.
    Public ReadOnly Property ColumnTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Shared Function Open(ByVal name As String, ByVal fresh As Boolean) As Database
        SyncLock Opened
            Dim db As Database = Nothing
            If Not Opened.TryGetValue(name, db) Then
                db = New Database With {.Path = IO.Path.Combine(Folder, name & ".db")}
                Opened(name) = db
            End If
            If fresh Then
                For Each f In {"", "-wal", "-shm"}
                    File.Delete(db.Path & f)
                Next
            End If
            Return db
        End SyncLock
    End Function

End Class

Public Class Procedure
    Public Property Parameters As New List(Of KeyValuePair(Of String, String))
    Public Property Body As String
End Class

Public Class Engine
    Implements IDisposable

    ' A T-SQL string literal, quotes doubled inside.
    Private Const StringLiteral As String = "'(?:[^']|'')*'"
    ' What follows a line break that ends a statement: a blank line, or the next statement's first word.
    Private Shared ReadOnly StatementStart As New Regex("\G([ \t\r]*\n|\s*(INSERT|UPDATE|DELETE|CREATE|EXEC)\b)", RegexOptions.IgnoreCase)
    Private ReadOnly db As Database
    Private ReadOnly connection As SqliteConnection
    Private transaction As SqliteTransaction
    Private lastIdentity As Object
    Private Shared transactions As Long
    Public Property TransactionId As Long

    Public Sub New(ByVal db As Database)
        Me.db = db
        connection = New SqliteConnection("Data Source=" & db.Path & ";Version=3;")
        connection.Open()
        Execute("PRAGMA busy_timeout=20000")
    End Sub

    ' Lets readers go on while a transaction writes; the mode stays with the file.
    Public Sub UseWriteAheadLog()
        Execute("PRAGMA journal_mode=WAL")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If transaction IsNot Nothing Then transaction.Rollback()
        connection.Dispose()
    End Sub

    Public Sub Begin()
        transaction = connection.BeginTransaction()
        TransactionId = Threading.Interlocked.Increment(transactions)
    End Sub

    Public Sub Commit()
        If transaction IsNot Nothing Then transaction.Commit()
        transaction = Nothing
    End Sub

    Public Sub Rollback()
        If transaction IsNot Nothing Then transaction.Rollback()
        transaction = Nothing
    End Sub

    Public Sub RunScript(ByVal script As String)
        For Each chunk In Regex.Split(script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            RunBatch(chunk, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), New List(Of Result))
        Next
    End Sub

    Public Sub RunBatch(ByVal sql As String, ByVal values As Dictionary(Of String, Object), ByVal results As List(Of Result))
        sql = Regex.Replace(sql, "--[^\n]*", "")
        If Regex.IsMatch(sql, "^\s*CREATE\s+PROC", RegexOptions.IgnoreCase) Then
            CreateProcedure(sql.Trim())
            Return
        End If
        For Each statement In SplitTopLevel(sql, True)
            If statement.Trim() <> "" Then RunStatement(statement.Trim(), values, results)
        Next
    End Sub

    Public Sub CallProcedure(ByVal name As String, ByVal values As Dictionary(Of String, Object), ByVal results As List(Of Result))
        Dim proc As Procedure = FindProcedure(name)
        RunProcedure(proc, New List(Of Object), values, results)
    End Sub

    Private Function FindProcedure(ByVal name As String) As Procedure
        Dim proc As Procedure = Nothing
        If Not db.Procedures.TryGetValue(PlainName(name), proc) Then
            Throw New InvalidOperationException("Could not find stored procedure '" & name & "'.")
        End If
        Return proc
    End Function

    Private Shared Function PlainName(ByVal name As String) As String
        Return Regex.Replace(name, "^(\[?dbo\]?\.)", "", RegexOptions.IgnoreCase).Trim("["c, "]"c)
    End Function

    Private Sub RunStatement(ByVal statement As String, ByVal values As Dictionary(Of String, Object), ByVal results As List(Of Result))
        Dim exec As Match = Regex.Match(statement, "^EXEC(?:UTE)?\s+(?:(@\w+)\s*=\s*)?([\[\]\w.]+)\s*(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If exec.Success Then
            Dim named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Dim positional As List(Of Object) = ParseArguments(exec.Groups(3).Value, values, named)
            RunProcedure(FindProcedure(exec.Groups(2).Value), positional, named, results)
            ' The variable in EXEC @var = proc always receives 0, not the procedure's RETURN value
            ' as in SQL Server.
            If exec.Groups(1).Success Then values(exec.Groups(1).Value) = 0
            Return
        End If
        If Regex.IsMatch(statement, "^CREATE\s+TABLE", RegexOptions.IgnoreCase) Then
            CreateTable(statement)
            Return
        End If
        Dim first As Match = Regex.Match(statement, "^([\[\]\w.]+)\s*(.*)$", RegexOptions.Singleline)
        ' A statement that starts with a procedure's name runs it without EXEC anywhere in the
        ' batch, while SQL Server allows that only for the first statement of a batch.
        If db.Procedures.ContainsKey(PlainName(first.Groups(1).Value)) Then
            Dim named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            RunProcedure(FindProcedure(first.Groups(1).Value), ParseArguments(first.Groups(2).Value, values, named), named, results)
            Return
        End If
        Query(statement, values, results)
    End Sub

    ' Arguments of a procedure call: literals or @variables, by position or as @Name = value.
    Private Function ParseArguments(ByVal text As String, ByVal values As Dictionary(Of String, Object), ByVal named As Dictionary(Of String, Object)) As List(Of Object)
        Dim positional As New List(Of Object)
        For Each arg In SplitTopLevel(text, False, ","c)
            arg = arg.Trim()
            If arg = "" Then Continue For
            Dim m As Match = Regex.Match(arg, "^(@\w+)\s*=\s*(.*)$", RegexOptions.Singleline)
            If m.Success Then
                named(m.Groups(1).Value) = Literal(m.Groups(2).Value.Trim(), values)
            Else
                positional.Add(Literal(arg, values))
            End If
        Next
        Return positional
    End Function

    Private Shared Function Literal(ByVal text As String, ByVal values As Dictionary(Of String, Object)) As Object
        If text.StartsWith("@") Then
            If Not values.ContainsKey(text) Then Throw New InvalidOperationException("Must declare the scalar variable """ & text & """.")
            Return values(text)
        End If
        If Regex.IsMatch(text, "^N?'", RegexOptions.IgnoreCase) Then Return text.Substring(text.IndexOf("'"c) + 1, text.Length - text.IndexOf("'"c) - 2).Replace("''", "'")
        If text.Equals("NULL", StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Return Decimal.Parse(text, CultureInfo.InvariantCulture)
    End Function

    Private Sub RunProcedure(ByVal proc As Procedure, ByVal positional As List(Of Object), ByVal named As Dictionary(Of String, Object), ByVal results As List(Of Result))
        Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For i As Integer = 0 To proc.Parameters.Count - 1
            Dim p = proc.Parameters(i)
            Dim value As Object = Nothing
            If i < positional.Count Then
                value = positional(i)
            ElseIf Not named.TryGetValue(p.Key, value) Then
                Throw New InvalidOperationException("Procedure expects parameter '" & p.Key & "', which was not supplied.")
            End If
            values(p.Key) = Coerce(value, p.Value)
        Next
        ' Body statements go straight to Query, so an EXEC, CREATE TABLE, DECLARE or IF inside a
        ' procedure reaches SQLite untranslated instead of running as it would in SQL Server.
        For Each statement In SplitTopLevel(proc.Body, True)
            If statement.Trim() <> "" Then Query(statement.Trim(), values, results)
        Next
    End Sub

    Private Sub CreateProcedure(ByVal sql As String)
        Dim m As Match = Regex.Match(sql, "^CREATE\s+PROC(?:EDURE)?\s+([\[\]\w.]+)\s*\(?(.*?)\)?\s*\bAS\b(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If Not m.Success Then Throw New InvalidOperationException("Incorrect syntax near 'PROCEDURE'.")
        Dim proc As New Procedure
        For Each p In SplitTopLevel(m.Groups(2).Value, False, ","c)
            Dim pm As Match = Regex.Match(p.Trim(), "^(@\w+)\s+(\w+)")
            If pm.Success Then proc.Parameters.Add(New KeyValuePair(Of String, String)(pm.Groups(1).Value, MapType(pm.Groups(2).Value)))
        Next
        proc.Body = Regex.Replace(m.Groups(3).Value.Trim(), "^BEGIN\b(.*)\bEND$", "$1", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        proc.Body = Regex.Replace(proc.Body, "^\s*SET\s+NOCOUNT\s+ON\s*;?", "", RegexOptions.IgnoreCase)
        db.Procedures(PlainName(m.Groups(1).Value)) = proc
    End Sub

    Private Sub CreateTable(ByVal sql As String)
        Dim open As Integer = sql.IndexOf("("c)
        Dim table As String = PlainName(Regex.Match(sql.Substring(0, open), "TABLE\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Groups(1).Value.Trim())
        Dim definitions As New List(Of String)
        Dim identity As String = Nothing
        For Each def In SplitTopLevel(sql.Substring(open + 1, sql.LastIndexOf(")"c) - open - 1), False, ","c)
            Dim m As Match = Regex.Match(def.Trim(), "^\[?(\w+)\]?\s+(\w+)(\s*\([^)]*\))?(.*)$", RegexOptions.Singleline)
            Dim type As String = m.Groups(2).Value.ToUpperInvariant()
            If Not m.Success OrElse type = "CONSTRAINT" OrElse type = "KEY" Then
                definitions.Add(def)
                Continue For
            End If
            ' Sizes survive only in the declared type name: SQLite enforces no length, so text
            ' longer than the column is stored whole, where SQL Server would raise a truncation
            ' error.
            Dim size As String = m.Groups(3).Value.Replace("MAX", "2147483647").Replace("max", "2147483647")
            Dim rest As String = m.Groups(4).Value
            If Regex.IsMatch(rest, "IDENTITY", RegexOptions.IgnoreCase) Then
                identity = m.Groups(1).Value
                rest = Regex.Replace(rest, "IDENTITY\s*(\(\s*\d+\s*,\s*\d+\s*\))?|NOT\s+NULL|PRIMARY\s+KEY", "", RegexOptions.IgnoreCase)
            End If
            Dim tsqlType As String = type & size
            If Not db.ColumnTypes.ContainsKey(m.Groups(1).Value) Then db.ColumnTypes(m.Groups(1).Value) = tsqlType
            db.ColumnTypes(table & "." & m.Groups(1).Value) = tsqlType
            ' NOCASE folds only ASCII letters, so comparisons of other letters stay
            ' case-sensitive, unlike SQL Server's usual case-insensitive collations.
            Dim collate As String = If(MapType(tsqlType).StartsWith("NVARCHAR"), " COLLATE NOCASE", "")
            definitions.Add("[" & m.Groups(1).Value & "] " & tsqlType & collate & " " & rest)
        Next
        Execute("CREATE TABLE [" & table & "] (" & String.Join(", ", definitions) & ")")
        If identity IsNot Nothing Then
            db.Identities(table) = identity
            ' Each new id is MAX + 1 of the column, so the IDENTITY seed and increment are ignored
            ' and the ids of deleted top rows are handed out again, which SQL Server does not do.
            Execute("CREATE TRIGGER [" & table & "_identity] AFTER INSERT ON [" & table & "] WHEN NEW.[" & identity & "] IS NULL BEGIN " &
                    "UPDATE [" & table & "] SET [" & identity & "] = (SELECT IFNULL(MAX([" & identity & "]), 0) + 1 FROM [" & table & "]) WHERE rowid = NEW.rowid; END")
        End If
    End Sub

    Private Sub Execute(ByVal sql As String)
        Using cmd As New SqliteCommand(sql, connection, transaction)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub Query(ByVal statement As String, ByVal values As Dictionary(Of String, Object), ByVal results As List(Of Result))
        Dim sql As String = Translate(TypeLiterals(statement, values))
        Using cmd As New SqliteCommand(sql, connection, transaction)
            For Each name In Regex.Matches(Regex.Replace(sql, StringLiteral, "''"), "@\w+").Cast(Of Match).Select(Function(x) x.Value).Distinct(StringComparer.OrdinalIgnoreCase)
                If Not values.ContainsKey(name) Then Throw New InvalidOperationException("Must declare the scalar variable """ & name & """.")
                cmd.Parameters.AddWithValue(name, ToSqlite(values(name)))
            Next
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                If reader.FieldCount = 0 Then
                    results.Add(New Result With {.RowsAffected = reader.RecordsAffected})
                Else
                    Dim result As New Result With {.Columns = New List(Of Column)}
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        reader.GetValues(row)
                        result.Rows.Add(row)
                    End While
                    Dim selected As List(Of String) = SelectList(statement)
                    For i As Integer = 0 To reader.FieldCount - 1
                        Dim type As String = MapType(reader.GetDataTypeName(i))
                        If type Is Nothing AndAlso selected IsNot Nothing AndAlso i < selected.Count Then type = ExpressionType(selected(i))
                        ' With no declared or inferable type, the column is typed from its first
                        ' non-null value. A column of only nulls, or with no rows, becomes
                        ' NVARCHAR, whereas SQL Server reports the true type either way.
                        If type Is Nothing Then type = ValueType(result.Rows.Select(Function(r) r(i)).FirstOrDefault(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull))
                        result.Columns.Add(New Column With {.Name = reader.GetName(i), .Type = type})
                    Next
                    results.Add(result)
                End If
            End Using
        End Using
        Dim insert As Match = Regex.Match(sql, "^INSERT\s+INTO\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
        If insert.Success AndAlso db.Identities.ContainsKey(insert.Groups(1).Value) Then
            Using cmd As New SqliteCommand("SELECT [" & db.Identities(insert.Groups(1).Value) & "] FROM [" & insert.Groups(1).Value & "] WHERE rowid = last_insert_rowid()", connection, transaction)
                lastIdentity = cmd.ExecuteScalar()
            End Using
        End If
    End Sub

    ' A string literal that INSERT ... (columns) VALUES or UPDATE ... SET stores into a column becomes a
    ' parameter of the column's type, so it is stored in the one form a parameter of that type takes.
    Private Function TypeLiterals(ByVal statement As String, ByRef values As Dictionary(Of String, Object)) As String
        Dim insert As Match = Regex.Match(statement, "^INSERT\s+INTO\s+([\[\]\w.]+)\s*\(([^)]*)\)\s*VALUES\s*(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Dim update As Match = Regex.Match(statement, "^UPDATE\s+([\[\]\w.]+)\s+SET\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If Not insert.Success AndAlso Not update.Success Then Return statement
        Dim given As Dictionary(Of String, Object) = values
        Dim typed As New Dictionary(Of String, Object)(values, StringComparer.OrdinalIgnoreCase)
        Dim table As String = PlainName(If(insert.Success, insert, update).Groups(1).Value)
        Dim bind = Function(column As String, item As String) As String
                       Dim type As String = Nothing
                       If Not Regex.IsMatch(item.Trim(), "^N?" & StringLiteral & "$", RegexOptions.IgnoreCase) OrElse
                          Not db.ColumnTypes.TryGetValue(table & "." & column.Trim().Trim("["c, "]"c), type) Then Return item
                       Dim name As String = "@literal" & typed.Count
                       typed(name) = Coerce(Literal(item.Trim(), given), MapType(type))
                       Return name
                   End Function
        If insert.Success Then
            Dim columns As List(Of String) = SplitTopLevel(insert.Groups(2).Value, False, ","c)
            Dim rows = SplitTopLevel(insert.Groups(3).Value, False, ","c).Select(Function(row) row.Trim()).
                Select(Function(row) "(" & String.Join(", ", SplitTopLevel(row.Substring(1, row.Length - 2), False, ","c).Select(Function(item, i) bind(columns(i), item))) & ")")
            statement = statement.Substring(0, insert.Groups(3).Index) & String.Join(", ", rows)
        Else
            statement = statement.Substring(0, update.Groups(2).Index) & Regex.Replace(update.Groups(2).Value, "N?" & StringLiteral & "|(\[?\w+\]?)(\s*=\s*)(N?" & StringLiteral & ")",
                Function(m) If(m.Groups(1).Success, m.Groups(1).Value & m.Groups(2).Value & bind(m.Groups(1).Value, m.Groups(3).Value), m.Value), RegexOptions.IgnoreCase)
        End If
        values = typed
        Return statement
    End Function

    ' The T-SQL subset this program and LINQ to SQL send, in SQLite's dialect.
    Private Function Translate(ByVal sql As String) As String
        Dim strings As New List(Of String)
        sql = Regex.Replace(sql, "N?" & StringLiteral, Function(m)
                                                          strings.Add(m.Value.Substring(m.Value.IndexOf("'"c)))
                                                          Return ChrW(1) & (strings.Count - 1) & ChrW(1)
                                                      End Function)
        sql = Regex.Replace(sql, "\[dbo\]\.|\bdbo\.", "", RegexOptions.IgnoreCase)
        ' GETDATE() gives local time to the millisecond as text, without the 1/300-second rounding
        ' of SQL Server's datetime.
        sql = Regex.Replace(sql, "\bGETDATE\s*\(\s*\)", "strftime('%Y-%m-%d %H:%M:%f', 'now', 'localtime')", RegexOptions.IgnoreCase)
        ' SCOPE_IDENTITY() becomes the last id this Engine recorded, even one from a called
        ' procedure or an earlier batch, where SQL Server limits it to the current scope.
        sql = Regex.Replace(sql, "\bSCOPE_IDENTITY\s*\(\s*\)", If(lastIdentity Is Nothing OrElse TypeOf lastIdentity Is DBNull, "NULL", Convert.ToString(lastIdentity, CultureInfo.InvariantCulture)), RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
        ' SQLite's LENGTH counts trailing spaces, which SQL Server's LEN leaves out.
        sql = Regex.Replace(sql, "\bLEN\s*\(", "LENGTH(", RegexOptions.IgnoreCase)
        Do
            Dim m As Match = Regex.Match(sql, "\b(CONVERT|CAST)\s*\(", RegexOptions.IgnoreCase Or RegexOptions.RightToLeft)
            If Not m.Success Then Exit Do
            Dim close As Integer = ClosingParen(sql, m.Index + m.Length)
            Dim inner As String = sql.Substring(m.Index + m.Length, close - m.Index - m.Length)
            Dim type As String, expr As String
            If m.Groups(1).Value.ToUpperInvariant() = "CONVERT" Then
                Dim args As List(Of String) = SplitTopLevel(inner, False, ","c)
                type = args(0).Trim()
                expr = args(1)
            Else
                Dim asAt As Match = Regex.Match(inner, "\s+AS\s+([\w(), ]+)$", RegexOptions.IgnoreCase)
                type = asAt.Groups(1).Value
                expr = inner.Substring(0, asAt.Index)
            End If
            Dim mapped As String = MapType(type)
            ' A conversion to any date type leaves the expression unchanged, so CONVERT(date, x)
            ' keeps its time part. CONVERT's style argument is ignored, so SQL Server's styled
            ' date-to-text formats are not produced.
            Dim replacement As String = If(mapped = "DATETIME", "(" & expr & ")", ChrW(2) & "(" & expr & " AS " & Regex.Replace(type, "\(.*\)", "") & ")")
            sql = sql.Substring(0, m.Index) & replacement & sql.Substring(close + 1)
        Loop
        sql = sql.Replace(ChrW(2), "CAST")
        Do
            ' Only a literal count is rewritten; TOP (@n), PERCENT and WITH TIES are not
            ' translated.
            Dim m As Match = Regex.Match(sql, "\bTOP\s*\(?\s*(\d+)\s*\)?", RegexOptions.IgnoreCase)
            If Not m.Success Then Exit Do
            Dim depth As Integer = 0
            Dim finish As Integer = sql.Length
            For i As Integer = m.Index To sql.Length - 1
                If sql(i) = "("c Then depth += 1
                If sql(i) = ")"c Then depth -= 1
                If depth < 0 Then finish = i : Exit For
            Next
            sql = sql.Substring(0, m.Index) & sql.Substring(m.Index + m.Length, finish - m.Index - m.Length) & " LIMIT " & m.Groups(1).Value & sql.Substring(finish)
        Loop
        Return Regex.Replace(sql, ChrW(1) & "(\d+)" & ChrW(1), Function(m) strings(CInt(m.Groups(1).Value)))
    End Function

    Private Shared Function ClosingParen(ByVal text As String, ByVal start As Integer) As Integer
        Dim depth As Integer = 0
        For i As Integer = start To text.Length - 1
            If text(i) = "("c Then depth += 1
            If text(i) = ")"c Then
                If depth = 0 Then Return i
                depth -= 1
            End If
        Next
        Throw New InvalidOperationException("Incorrect syntax: unclosed parenthesis.")
    End Function

    ' Splits at top-level separators outside quotes and parentheses: statements at ';', blank lines
    ' and line breaks before a statement's first word, or list items at the given character.
    Private Shared Function SplitTopLevel(ByVal text As String, ByVal statements As Boolean, Optional ByVal separator As Char = ";"c) As List(Of String)
        Dim parts As New List(Of String)
        Dim depth As Integer = 0
        Dim quoted As Boolean = False
        Dim start As Integer = 0
        For i As Integer = 0 To text.Length - 1
            Dim c As Char = text(i)
            If c = "'"c Then quoted = Not quoted
            If quoted Then Continue For
            If c = "("c Then depth += 1
            If c = ")"c Then depth -= 1
            Dim cut As Boolean = depth = 0 AndAlso (c = separator OrElse (statements AndAlso c = ChrW(10) AndAlso StatementStart.IsMatch(text, i + 1)))
            If cut Then
                parts.Add(text.Substring(start, i - start))
                start = i + 1
            End If
        Next
        parts.Add(text.Substring(start))
        Return parts
    End Function

    ' The items of a statement's first top-level SELECT list, or Nothing.
    Private Shared Function SelectList(ByVal statement As String) As List(Of String)
        Dim clean As String = Regex.Replace(statement, StringLiteral, Function(m) New String("x"c, m.Length))
        Dim depth As Integer = 0
        Dim start As Integer = -1
        For i As Integer = 0 To clean.Length - 1
            If clean(i) = "("c Then depth += 1
            If clean(i) = ")"c Then depth -= 1
            If depth <> 0 OrElse (i > 0 AndAlso Char.IsLetterOrDigit(clean(i - 1))) Then Continue For
            Dim rest As String = clean.Substring(i)
            If start < 0 AndAlso Regex.IsMatch(rest, "^SELECT\b", RegexOptions.IgnoreCase) Then
                start = i + 6
            ElseIf start >= 0 AndAlso Regex.IsMatch(rest, "^(FROM|WHERE|UNION|ORDER|GROUP)\b", RegexOptions.IgnoreCase) Then
                Return Items(statement.Substring(start, i - start))
            End If
        Next
        If start >= 0 Then Return Items(statement.Substring(start))
        Return Nothing
    End Function

    Private Shared Function Items(ByVal list As String) As List(Of String)
        list = Regex.Replace(list, "^\s*(DISTINCT\s+)?(TOP\s*\(?\s*\d+\s*\)?\s*)?", "", RegexOptions.IgnoreCase)
        Return SplitTopLevel(list, False, ","c).Select(Function(s) Regex.Replace(s.Trim(), "\s+AS\s+\[?\w+\]?$|^\[?\w+\]?\s*=\s*", "", RegexOptions.IgnoreCase).Trim()).ToList()
    End Function

    ' The type SQL Server gives a select item: a conversion's type, COUNT's int, an aggregate's or
    ' a column's declared type.
    Private Function ExpressionType(ByVal item As String) As String
        Dim m As Match = Regex.Match(item, "^CONVERT\s*\(\s*(\w+)", RegexOptions.IgnoreCase)
        If m.Success Then Return MapType(m.Groups(1).Value)
        m = Regex.Match(item, "^CAST\s*\(.*\s+AS\s+(\w+)[^)]*\)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then Return MapType(m.Groups(1).Value)
        If Regex.IsMatch(item, "^COUNT\s*\(", RegexOptions.IgnoreCase) Then Return "INT"
        m = Regex.Match(item, "^(?:SUM|MIN|MAX|AVG|ISNULL|COALESCE)\s*\((.*)\)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then Return ExpressionType(SplitTopLevel(m.Groups(1).Value, False, ","c)(0).Trim())
        m = Regex.Match(item, "^(?:\[?\w+\]?\.)?\[?(\w+)\]?$")
        ' A bare or alias-qualified column takes the type from the first table that declared that
        ' name, whereas SQL Server uses the column of the table actually queried.
        If m.Success AndAlso db.ColumnTypes.ContainsKey(m.Groups(1).Value) Then Return MapType(db.ColumnTypes(m.Groups(1).Value))
        Return Nothing
    End Function

    Private Shared Function ValueType(ByVal value As Object) As String
        If TypeOf value Is Long OrElse TypeOf value Is Integer Then Return "BIGINT"
        If TypeOf value Is Double Then Return "FLOAT"
        If TypeOf value Is Decimal Then Return "MONEY"
        If TypeOf value Is Byte() Then Return "VARBINARY"
        Return "NVARCHAR"
    End Function

    ' A T-SQL type name to the column type the stand-in sends; Nothing for SQLite's own names.
    Public Shared Function MapType(ByVal declared As String) As String
        If String.IsNullOrEmpty(declared) Then Return Nothing
        Dim m As Match = Regex.Match(declared.Trim().ToUpperInvariant(), "^(\w+)\s*(?:\(\s*(\w+))?")
        Dim size As String = m.Groups(2).Value
        Select Case m.Groups(1).Value
            Case "INT", "BIGINT", "SMALLINT", "TINYINT", "BIT", "MONEY", "DATETIME", "UNIQUEIDENTIFIER" : Return m.Groups(1).Value
            Case "FLOAT" : Return "FLOAT"
            Case "SMALLMONEY", "DECIMAL", "NUMERIC" : Return "MONEY"
            Case "DATE", "SMALLDATETIME", "DATETIME2" : Return "DATETIME"
            Case "NVARCHAR", "VARCHAR", "NCHAR", "CHAR", "SYSNAME"
                Return If(size = "MAX" OrElse (size <> "" AndAlso Val(size) > 4000), "NVARCHARMAX", "NVARCHAR")
            Case "NTEXT", "TEXT", "XML" : Return "NVARCHARMAX"
            Case "VARBINARY", "BINARY", "IMAGE" : Return "VARBINARY"
            Case Else : Return Nothing
        End Select
    End Function

    Private Shared Function Coerce(ByVal value As Object, ByVal type As String) As Object
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
        Select Case type
            Case "INT", "BIGINT", "SMALLINT", "TINYINT" : Return Convert.ToInt64(value, CultureInfo.InvariantCulture)
            ' Text other than 1 or true, in any case, becomes false, where SQL Server raises a
            ' conversion error for text it cannot read as a bit.
            Case "BIT" : Return If(TypeOf value Is String, CStr(value) = "1" OrElse CStr(value).ToLowerInvariant() = "true", Convert.ToBoolean(value))
            Case "FLOAT" : Return Convert.ToDouble(value, CultureInfo.InvariantCulture)
            Case "MONEY" : Return Convert.ToDecimal(value, CultureInfo.InvariantCulture)
            Case "DATETIME" : Return ToDate(value)
            Case "UNIQUEIDENTIFIER" : Return If(TypeOf value Is Guid, value, Guid.Parse(value.ToString))
            Case "NVARCHAR", "NVARCHARMAX" : Return ToText(value)
            Case Else : Return value
        End Select
    End Function

    Public Shared Function ToDate(ByVal value As Object) As Date
        If TypeOf value Is Date Then Return DirectCast(value, Date)
        Dim text As String = value.ToString
        Dim d As Date
        If Date.TryParseExact(text, {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyyMMdd", "yyyyMMdd HH:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        If Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
        Return Date.Parse(text, CultureInfo.InvariantCulture)
    End Function

    Public Shared Function ToText(ByVal value As Object) As String
        If TypeOf value Is Date Then Return DirectCast(value, Date).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        If TypeOf value Is Guid Then Return value.ToString.ToUpperInvariant()
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function

    ' Values as SQLite stores them: dates as sortable text rounded to SQL Server's 1/300 second,
    ' GUIDs as upper-case text, bits as 0 and 1, money as a double.
    Private Shared Function ToSqlite(ByVal value As Object) As Object
        If value Is Nothing Then Return DBNull.Value
        If TypeOf value Is Date Then
            Dim d As Date = DirectCast(value, Date)
            Dim ms As Double = Math.Round(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3) / 0.3)
            Return ToText(d.Date.AddMilliseconds(ms))
        End If
        If TypeOf value Is Guid Then Return ToText(value)
        If TypeOf value Is Boolean Then Return If(CBool(value), 1L, 0L)
        ' Money is held as a binary double, so amounts lose the exact four-decimal precision of
        ' SQL Server's money.
        If TypeOf value Is Decimal Then Return CDbl(value)
        Return value
    End Function

End Class
