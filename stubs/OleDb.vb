' Stand-in for System.Data.OleDb with the Jet 4.0 provider, which Mono does not have: the
' program's Access SQL runs on SQLite (data.mdb is a SQLite file) through Mono.Data.Sqlite.
' It does what Jet does for the SQL the program sends: "?" parameters by position, delete*from,
' & for joining text, val(), datevalue(), alter table with several columns, and text bound to a
' number column read in the current culture.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    ''' <summary>
    ''' Unlike the real OleDbConnection, this stub does not implement IDisposable, so it cannot be
    ''' used in a Using block or disposed, only closed.
    ''' </summary>
    Public Class OleDbConnection
        Public Property ConnectionString As String = ""
        Friend Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(ValFunction))
            SqliteFunction.RegisterFunction(GetType(DateValueFunction))
            SqliteFunction.RegisterFunction(GetType(TextCollation))
        End Sub

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim source = Regex.Match(ConnectionString, "Data Source\s*=\s*'?([^';]*)'?", RegexOptions.IgnoreCase)
            If Not source.Success Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            Dim path = System.IO.Path.GetFullPath(source.Groups(1).Value.Trim())
            ' A missing file throws FileNotFoundException here, while the Jet provider reports a
            ' missing database as an OleDbException.
            If Not File.Exists(path) Then Throw New FileNotFoundException("Could not find file '" & path & "'.", path)
            Sqlite = New SqliteConnection("Data Source=" & path & ";Version=3")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite Is Nothing Then Return
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' Jet binds by position: the name is ignored.
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Object
            ' The real AddWithValue returns the new OleDbParameter, but this stub returns the
            ' bound value itself, so any OleDbParameter member set on the result will not work.
            Values.Add(value)
            Return value
        End Function

        Public Sub Clear()
            Values.Clear()
        End Sub
    End Class

    ''' <summary>
    ''' Only the parameterless constructor exists here, unlike the real OleDbCommand, which can also
    ''' be built from the SQL text and a connection.
    ''' </summary>
    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String = ""
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepare(CommandText).ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim alter = Regex.Match(CommandText, "^\s*alter\s+table\s+(\w+)\s+add\s+(.+)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not alter.Success Then Return Prepare(CommandText).ExecuteNonQuery()
            ' Jet adds all the columns or none; SQLite takes one column a statement.
            Using transaction = Open().BeginTransaction()
                For Each column In alter.Groups(2).Value.Split(","c)
                    Prepare("alter table " & alter.Groups(1).Value & " add column " & column.Trim()).ExecuteNonQuery()
                Next
                transaction.Commit()
            End Using
            Return 0
        End Function

        Private Function Open() As SqliteConnection
            If Connection Is Nothing OrElse Connection.Sqlite Is Nothing Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection.")
            Return Connection.Sqlite
        End Function

        Private Function Prepare(ByVal sql As String) As SqliteCommand
            Dim command = Open().CreateCommand()
            command.CommandText = Translate(sql)
            Dim columns = ParameterColumns(sql)
            For i = 0 To Parameters.Values.Count - 1
                Dim value = Parameters.Values(i)
                If value Is Nothing Then value = DBNull.Value
                If i < columns.Count AndAlso TypeOf value Is String AndAlso IsNumberColumn(columns(i)) Then
                    Dim number As Double
                    If Not Double.TryParse(CStr(value), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, number) Then Throw New InvalidOperationException("Data type mismatch in criteria expression.")
                    value = number
                ElseIf TypeOf value Is Date Then
                    value = CStr(value)
                End If
                command.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return command
        End Function

        ' delete*from becomes delete from, and & outside quotes becomes ||.
        Private Shared Function Translate(ByVal sql As String) As String
            sql = Regex.Replace(sql, "^\s*delete\s*\*\s*from\b", "delete from", RegexOptions.IgnoreCase)
            Dim parts = sql.Split("'"c)
            For i = 0 To parts.Length - 1 Step 2
                parts(i) = parts(i).Replace("&", "||")
            Next
            Return String.Join("'", parts)
        End Function

        ' The table and column each "?" stands for: insert's column list, or "column=?" elsewhere.
        Private Function ParameterColumns(ByVal sql As String) As List(Of String())
            Dim columns As New List(Of String())
            Dim insert = Regex.Match(sql, "insert\s+into\s+(\w+)\s*\(([^)]*)\)\s*values\s*\((.*)\)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If insert.Success Then
                Dim names = insert.Groups(2).Value.Split(","c), values = insert.Groups(3).Value.Split(","c)
                For i = 0 To Math.Min(names.Length, values.Length) - 1
                    If values(i).Contains("?") Then columns.Add({insert.Groups(1).Value, names(i).Trim()})
                Next
                Return columns
            End If
            Dim table = Regex.Match(sql, "(?:update|from)\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
            For Each mark As Match In Regex.Matches(sql, "(?:(\w+)\s*=\s*)?\?")
                columns.Add({table, mark.Groups(1).Value})
            Next
            Return columns
        End Function

        Private Function IsNumberColumn(ByVal column As String()) As Boolean
            If column(1) = "" Then Return False
            Using info = Open().CreateCommand()
                info.CommandText = "pragma table_info(" & column(0) & ")"
                Using reader = info.ExecuteReader()
                    While reader.Read()
                        If String.Equals(CStr(reader("name")), column(1), StringComparison.OrdinalIgnoreCase) Then
                            Dim type = CStr(reader("type")).ToUpperInvariant()
                            Return type.Contains("INT") OrElse type.Contains("REAL") OrElse type.Contains("DOUBLE") OrElse type.Contains("NUM")
                        End If
                    End While
                End Using
            End Using
            Return False
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.Reader = reader
        End Sub

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                For i = 0 To Reader.FieldCount - 1
                    If String.Equals(Reader.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return Reader.GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public Sub Close()
            Reader.Close()
        End Sub
    End Class

    <SqliteFunction(Name:="val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class ValFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is DBNull.Value Then Return DBNull.Value
            Return Conversion.Val(CStr(args(0)))
        End Function
    End Class

    ' A text date in the current culture, as a number that compares and sorts as the date.
    <SqliteFunction(Name:="datevalue", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class DateValueFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is DBNull.Value Then Return DBNull.Value
            Return DateAndTime.DateValue(CStr(args(0))).Ticks
        End Function
    End Class

    ' Jet compares and sorts text by the current culture, ignoring case: data.sql gives the text
    ' columns NOCASE, which this replaces.
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Public Class TextCollation
        Inherits SqliteFunction
        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.Compare(param1, param2, CultureInfo.CurrentCulture, CompareOptions.IgnoreCase)
        End Function
    End Class

End Namespace
