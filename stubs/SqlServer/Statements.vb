' Part of the SQL Server stand-in: runs a batch's statements on the catalog's SQLite connection and
' writes their results as TDS tokens (COLMETADATA, in browse mode TABNAME and COLINFO, ROW, DONE).
' Column types: INT family -> INTN, BIT -> BITN, DECIMAL/FLOAT/REAL/MONEY -> FLTN(8), DATETIME ->
' DATETIMN(8) (kept in SQLite as 'yyyy-MM-dd HH:mm:ss.fff' text), anything else -> NVARCHAR(4000);
' expressions take the type of their values. SQL is passed to SQLite as it is.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Partial Class Session
    Private fmtOnly As Boolean ' SET FMTONLY ON: metadata only, no rows, nothing changed
    Private browse As Boolean  ' SET NO_BROWSETABLE ON: results also carry TABNAME and COLINFO

    Enum Kind
        Int
        Bit
        Float
        [Date]
        Text
    End Enum

    Class Column
        Public Name, Declared, Table, BaseName As String
        Public Kind As Kind, Size As Integer, Key, Identity As Boolean
    End Class

    Shared ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm",
        "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "d.M.yyyy HH:mm:ss", "d.M.yyyy HH:mm", "d.M.yyyy"}

    ' Runs the statements in order. A failing one answers ERROR and a DONE with the error bit, and
    ' the rest of the batch is skipped; the connection stays usable.
    Function Execute(text As String, params As Dictionary(Of String, Object), t As Tokens, doneToken As Byte) As Boolean
        For Each stmt In SplitStatements(text)
            Dim setOption = Regex.Match(stmt, "^SET\s+(\w+)\s+(ON|OFF)$", RegexOptions.IgnoreCase)
            Dim isOn = setOption.Groups(2).Value.Equals("ON", StringComparison.OrdinalIgnoreCase)
            Select Case setOption.Groups(1).Value.ToUpperInvariant()
                Case "FMTONLY" : fmtOnly = isOn : Continue For
                Case "NO_BROWSETABLE" : browse = isOn : Continue For
            End Select
            If Regex.IsMatch(stmt, "^SET\s", RegexOptions.IgnoreCase) Then Continue For ' other options: no effect
            Try
                RunStatement(stmt, params, t, doneToken)
            Catch ex As Exception
                t.Error(50000, ex.Message)
                t.Done(doneToken, 2, 0, 0)
                Return False
            End Try
        Next
        Return True
    End Function

    ' Splits at ';' outside quotes and brackets. The client appends " SET FMTONLY OFF;" and the
    ' like to a statement without a separator, so those get one.
    Shared Function SplitStatements(text As String) As List(Of String)
        text = Regex.Replace(text, "\s+(?=SET\s+(FMTONLY|NO_BROWSETABLE)\s)", ";", RegexOptions.IgnoreCase)
        Dim parts As New List(Of String), current As New StringBuilder, closing As Char = Nothing
        For Each c In text
            If closing <> Nothing Then
                If c = closing Then closing = Nothing
            ElseIf c = "'"c OrElse c = """"c Then
                closing = c
            ElseIf c = "["c Then
                closing = "]"c
            ElseIf c = ";"c Then
                parts.Add(current.ToString())
                current.Clear()
                Continue For
            End If
            current.Append(c)
        Next
        parts.Add(current.ToString())
        Return parts.Select(Function(p) p.Trim()).Where(Function(p) p <> "").ToList()
    End Function

    Sub RunStatement(stmt As String, params As Dictionary(Of String, Object), t As Tokens, doneToken As Byte)
        Dim verb = Regex.Match(stmt, "^\w+").Value.ToUpperInvariant()
        If fmtOnly AndAlso verb <> "SELECT" AndAlso verb <> "WITH" Then Return
        Using cmd = db.CreateCommand()
            cmd.CommandText = stmt
            ' SQL Server matches parameter names case-insensitively, SQLite exactly: bind each spelling used.
            For Each name In Regex.Matches(stmt, "(?<![@\w])@\w+").Select(Function(m) m.Value).Distinct()
                Dim value As Object = Nothing
                If params.TryGetValue(name, value) Then cmd.Parameters.AddWithValue(name, If(value, DBNull.Value))
            Next
            Using rd = cmd.ExecuteReader()
                If rd.FieldCount > 0 Then
                    Dim count = WriteResult(rd, t)
                    t.Done(doneToken, &H11, &HC1, count) ' more, count; SELECT
                Else
                    Dim command = Array.IndexOf({"INSERT", "DELETE", "UPDATE"}, verb)
                    If command < 0 Then
                        t.Done(doneToken, 1, 0, 0)
                    Else
                        t.Done(doneToken, &H11, &HC3 + command, rd.RecordsAffected)
                    End If
                End If
            End Using
        End Using
    End Sub

    ' COLMETADATA, in browse mode TABNAME and COLINFO, then the rows (none under FMTONLY).
    ' Everything is read before anything is written, so an error cannot cut a result in half.
    Function WriteResult(rd As SqliteDataReader, t As Tokens) As Integer
        Dim n = rd.FieldCount
        Dim cols(n - 1) As Column
        Dim schema = If(browse, rd.GetSchemaTable(), Nothing) ' base table, key and AUTOINCREMENT of each column
        For i = 0 To n - 1
            cols(i) = New Column With {.Name = rd.GetName(i), .Declared = rd.GetDataTypeName(i)}
            If schema IsNot Nothing Then
                Dim s = schema.Rows(i)
                cols(i).Table = TryCast(s("BaseTableName"), String)
                cols(i).BaseName = TryCast(s("BaseColumnName"), String)
                cols(i).Key = s("IsKey").Equals(True)
                cols(i).Identity = s("IsAutoIncrement").Equals(True)
            End If
        Next
        Dim rows As New List(Of Object())
        While Not fmtOnly AndAlso rd.Read()
            Dim row(n - 1) As Object
            rd.GetValues(row)
            rows.Add(row)
        End While
        For i = 0 To n - 1
            SetType(cols(i), rows, i)
        Next

        t.B(&H81) : t.W.Write(CUShort(n))
        For Each c In cols
            t.W.Write(0) ' user type
            t.W.Write(CUShort(&H9 Or If(c.Identity, &H10, 0))) ' nullable, updatable, identity
            Select Case c.Kind
                Case Kind.Int : t.B(&H26) : t.B(c.Size)
                Case Kind.Bit : t.B(&H68) : t.B(1)
                Case Kind.Float : t.B(&H6D) : t.B(8)
                Case Kind.Date : t.B(&H6F) : t.B(8)
                Case Else : t.B(&HE7) : t.W.Write(CUShort(8000)) : t.W.Write(Collation)
            End Select
            t.BVarChar(c.Name)
        Next
        If browse Then
            Dim tables = cols.Select(Function(c) c.Table).Where(Function(x) x IsNot Nothing).Distinct().ToList()
            Dim at = t.Open(&HA4) ' TABNAME: one-part names
            For Each name In tables
                t.B(1) : t.UsVarChar(name)
            Next
            t.Close(at)
            at = t.Open(&HA5) ' COLINFO: column, table number, status (4 expression, 8 key, 0x20 other name)
            For i = 0 To n - 1
                Dim c = cols(i)
                Dim renamed = c.BaseName IsNot Nothing AndAlso c.BaseName <> c.Name
                t.B(i + 1) : t.B(tables.IndexOf(c.Table) + 1)
                t.B(If(c.Table Is Nothing, 4, 0) Or If(c.Key, 8, 0) Or If(renamed, &H20, 0))
                If renamed Then t.BVarChar(c.BaseName)
            Next
            t.Close(at)
        End If
        For Each row In rows
            t.B(&HD1)
            For i = 0 To n - 1
                WriteValue(t, cols(i), row(i))
            Next
        Next
        Return rows.Count
    End Function

    ' The declared type decides. A bare storage class (an expression's value, or a column declared
    ' INTEGER, REAL or TEXT) is narrowed by the values: text over real over integer, and integers
    ' beyond Int32 make a BIGINT.
    Shared Sub SetType(c As Column, rows As List(Of Object()), i As Integer)
        Dim d = c.Declared.ToUpperInvariant()
        If {"INTEGER", "REAL", "TEXT", "BLOB"}.Contains(d) Then
            Dim values = rows.Select(Function(r) r(i)).Where(Function(v) v IsNot DBNull.Value).ToList()
            If values.Any(Function(v) Not TypeOf v Is Long AndAlso Not TypeOf v Is Double) Then
                d = "TEXT"
            ElseIf values.Any(Function(v) TypeOf v Is Double) Then
                d = "REAL"
            ElseIf values.Count > 0 Then
                d = If(values.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), "INT", "BIGINT")
            End If
        End If
        c.Kind = Kind.Text
        If d.Contains("INT") Then
            c.Kind = Kind.Int
            c.Size = If(d.Contains("BIGINT"), 8, If(d.Contains("SMALLINT"), 2, If(d.Contains("TINYINT"), 1, 4)))
        ElseIf d.StartsWith("BIT") Then
            c.Kind = Kind.Bit
        ElseIf {"DEC", "NUM", "FLOA", "REAL", "DOUB", "MONEY"}.Any(Function(x) d.Contains(x)) Then
            c.Kind = Kind.Float
        ElseIf d.StartsWith("DATE") Then
            c.Kind = Kind.Date
        End If
    End Sub

    ' One value of a ROW in the column's type; what does not convert is sent as NULL.
    Shared Sub WriteValue(t As Tokens, c As Column, v As Object)
        Select Case c.Kind
            Case Kind.Int
                Dim x = ToLong(v)
                If x Is Nothing OrElse Not Fits(x.Value, c.Size) Then t.B(0) : Return
                t.B(c.Size)
                Select Case c.Size
                    Case 1 : t.B(CInt(x.Value))
                    Case 2 : t.W.Write(CShort(x.Value))
                    Case 4 : t.W.Write(CInt(x.Value))
                    Case Else : t.W.Write(x.Value)
                End Select
            Case Kind.Bit
                Dim x = ToBool(v)
                If x Is Nothing Then t.B(0) : Return
                t.B(1) : t.B(If(x.Value, 1, 0))
            Case Kind.Float
                Dim x = ToDouble(v)
                If x Is Nothing Then t.B(0) : Return
                t.B(8) : t.W.Write(x.Value)
            Case Kind.Date ' days since 1900-01-01, then 1/300 seconds since midnight
                Dim x = ToDate(v)
                If x Is Nothing Then t.B(0) : Return
                Dim days = (x.Value.Date - New Date(1900, 1, 1)).Days
                Dim ticks = CLng(Math.Round(x.Value.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                t.B(8) : t.W.Write(days) : t.W.Write(CUInt(ticks))
            Case Else
                Dim s = ToText(v)
                If s Is Nothing Then t.W.Write(CUShort(&HFFFF)) : Return
                If s.Length > 32000 Then s = s.Substring(0, 32000)
                t.W.Write(CUShort(s.Length * 2)) : t.W.Write(Encoding.Unicode.GetBytes(s))
        End Select
    End Sub

    Shared Function Fits(x As Long, size As Integer) As Boolean
        Select Case size
            Case 1 : Return x >= 0 AndAlso x <= 255
            Case 2 : Return x >= Short.MinValue AndAlso x <= Short.MaxValue
            Case 4 : Return x >= Integer.MinValue AndAlso x <= Integer.MaxValue
            Case Else : Return True
        End Select
    End Function

    Shared Function ToDouble(v As Object) As Double?
        Dim d As Double
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return Convert.ToDouble(v)
        If TypeOf v Is String AndAlso Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        Return Nothing
    End Function

    Shared Function ToLong(v As Object) As Long?
        If TypeOf v Is Long Then Return CLng(v)
        Dim d = ToDouble(v)
        If d Is Nothing OrElse Math.Abs(d.Value) >= 9.2E+18 Then Return Nothing
        Return CLng(Math.Truncate(d.Value))
    End Function

    Shared Function ToBool(v As Object) As Boolean?
        Dim b As Boolean
        If TypeOf v Is String AndAlso Boolean.TryParse(CStr(v), b) Then Return b
        Dim d = ToDouble(v)
        If d Is Nothing Then Return Nothing
        Return d.Value <> 0
    End Function

    Shared Function ToDate(v As Object) As Date?
        Dim d As Date
        If Not TypeOf v Is String Then Return Nothing
        Dim s = CStr(v).Trim()
        If Not Date.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) AndAlso
           Not Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return Nothing
        If d.Year < 1753 Then Return Nothing
        Return d
    End Function

    Shared Function ToText(v As Object) As String
        If TypeOf v Is String Then Return CStr(v)
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return Convert.ToString(v, CultureInfo.InvariantCulture)
        Return Nothing
    End Function

    ' How dates are kept in the database files, so that equal dates compare equal as text.
    Shared Function DateText(d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function
End Class
