Imports System.IO
Imports Microsoft.Data.Sqlite

''' <summary>Reads what the site stored, from the SQLite files behind the SQL Server stand-in.</summary>
Public Module Database
    ''' <summary>
    ''' Walks up from the test output folder until it finds a folder that holds a db subfolder, then
    ''' reads from a SQLite file in that folder.
    ''' </summary>
    Public Function Query(catalog As String, sql As String) As List(Of Object())
        Dim dir = AppContext.BaseDirectory
        Do Until Directory.Exists(Path.Combine(dir, "db"))
            ' TrimEnd drops the trailing separator of BaseDirectory, so GetDirectoryName returns
            ' the parent folder and not the same folder again.
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim rows As New List(Of Object())
        ' The catalog name picks the .db file, and Mode=ReadOnly lets tests inspect stored data
        ' without changing it.
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(dir, "stubs", "SqlServer", "data", catalog & ".db") & ";Mode=ReadOnly")
            connection.Open()
            Using reader = New SqliteCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    ' Each row gets a new array sized to the column count, because GetValues fills
                    ' the array it is given and a shared array would make every entry alike.
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    rows.Add(row)
                End While
            End Using
        End Using
        Return rows
    End Function
End Module
