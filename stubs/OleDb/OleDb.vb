' STAND-IN for the Jet OLE DB provider (System.Data.OleDb), which Mono does not implement and
' which does not exist off Windows. It is compiled into the program when it is not built on
' Windows, and hands every command to SQLite through Mono.Data.Sqlite. The SQL the program gives
' stays as it is: the Jet forms it uses (SELECT TOP n, Format(date, 'fmt'), ? placeholders, dates
' as day numbers, MAX of a date giving a date) are turned into their SQLite equivalents here. The
' database named by the connection string is created from gestmalattie.sql, beside the program,
' when the file does not exist.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Date] = 7
        [Boolean] = 11
        SmallInt = 2
        [Double] = 5
        [Char] = 129
        VarChar = 200
        WChar = 130
    End Enum

    Public Class OleDbConnection
        Inherits Global.System.ComponentModel.Component

        Private m_connectionString As String
        Private m_sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return m_connectionString
            End Get
            Set(ByVal value As String)
                m_connectionString = value
                m_sqlite = New SqliteConnection("Data Source=" & DatabasePath() & ";DateTimeFormat=JulianDay")
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                If m_sqlite Is Nothing Then Return ConnectionState.Closed
                Return m_sqlite.State
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If m_sqlite IsNot Nothing Then m_sqlite.Close()
        End Sub

        ' The Data Source of the Jet string; |DataDirectory| is the AppDomain's "DataDirectory",
        ' else the program's folder, and "\" separates folders.
        Private Function DatabasePath() As String
            Dim source As String = Regex.Match(m_connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            Dim dataDirectory As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
            If String.IsNullOrEmpty(dataDirectory) Then dataDirectory = AppDomain.CurrentDomain.BaseDirectory
            source = source.Replace("|DataDirectory|", dataDirectory.TrimEnd("\"c, "/"c) & "\")
            Return source.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        ' The SQLite connection, with the database created first when its file is missing.
        Friend ReadOnly Property Sqlite() As SqliteConnection
            Get
                JetFormatFunction.Register()
                Dim file As String = DatabasePath()
                If Not Global.System.IO.File.Exists(file) Then
                    Dim script As String = Global.System.IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "gestmalattie.sql"))
                    Using creator As New SqliteConnection("Data Source=" & file & ";DateTimeFormat=JulianDay")
                        creator.Open()
                        Using command As New SqliteCommand(script, creator)
                            command.ExecuteNonQuery()
                        End Using
                    End Using
                End If
                Return m_sqlite
            End Get
        End Property
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Dim parameter As New OleDbParameter With {.ParameterName = name, .OleDbType = type}
            Add(parameter)
            Return parameter
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim parameter As New OleDbParameter With {.ParameterName = name, .Value = value}
            Add(parameter)
            Return parameter
        End Function
    End Class

    Public Class OleDbCommand
        Inherits Global.System.ComponentModel.Component

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        ' The Jet text in SQLite's words, with the ? parameters bound by position. A date goes in as
        ' its Julian day, the number that DATETIME columns hold.
        Friend Function ToSqlite() As SqliteCommand
            Dim sql As String = CommandText
            Dim top As Match = Regex.Match(sql, "^\s*SELECT\s+TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
            If top.Success Then
                sql = "SELECT " & sql.Substring(top.Length) & " LIMIT " & top.Groups(1).Value
            End If
            Dim command As New SqliteCommand(sql, Connection.Sqlite)
            For Each parameter As OleDbParameter In Parameters
                Dim value As Object = parameter.Value
                If TypeOf value Is Date Then value = CDate(value).ToOADate() + 2415018.5
                command.Parameters.Add(New SqliteParameter() With {.Value = value})
            Next
            Return command
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ' Opens and closes a closed connection, and leaves an open one open.
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using command As SqliteCommand = SelectCommand.ToSqlite()
                Using adapter As New SqliteDataAdapter(command)
                    Dim dates As List(Of String) = DateAggregates(command)
                    If dates.Count = 0 OrElse dataTable.Columns.Count > 0 Then
                        Return adapter.Fill(dataTable)
                    End If
                    ' Jet gives MAX or MIN of a date column as a date, SQLite as its day number.
                    Dim read As New DataTable
                    Dim count As Integer = adapter.Fill(read)
                    For Each column As DataColumn In read.Columns
                        dataTable.Columns.Add(column.ColumnName, If(dates.Contains(column.ColumnName), GetType(Date), column.DataType))
                    Next
                    For Each row As DataRow In read.Rows
                        Dim values As Object() = row.ItemArray
                        For i As Integer = 0 To values.Length - 1
                            If dates.Contains(read.Columns(i).ColumnName) AndAlso TypeOf values(i) Is Double Then
                                values(i) = Date.FromOADate(CDbl(values(i)) - 2415018.5)
                            End If
                        Next
                        dataTable.Rows.Add(values)
                    Next
                    Return count
                End Using
            End Using
        End Function

        ' The result names of MAX(column) and MIN(column) where the column is a DATETIME of the
        ' table the query reads.
        Private Shared Function DateAggregates(ByVal command As SqliteCommand) As List(Of String)
            Dim names As New List(Of String)
            Dim table As Match = Regex.Match(command.CommandText, "\bFROM\s+(\w+)", RegexOptions.IgnoreCase)
            For Each aggregate As Match In Regex.Matches(command.CommandText, "\b(MAX|MIN)\s*\(\s*(\w+)\s*\)", RegexOptions.IgnoreCase)
                Using info As New SqliteCommand("SELECT type FROM pragma_table_info(?) WHERE name = ? COLLATE NOCASE", command.Connection)
                    info.Parameters.Add(New SqliteParameter() With {.Value = table.Groups(1).Value})
                    info.Parameters.Add(New SqliteParameter() With {.Value = aggregate.Groups(2).Value})
                    Dim wasClosed As Boolean = command.Connection.State = ConnectionState.Closed
                    If wasClosed Then command.Connection.Open()
                    Dim type As Object = info.ExecuteScalar()
                    If wasClosed Then command.Connection.Close()
                    If String.Equals(TryCast(type, String), "DATETIME", StringComparison.OrdinalIgnoreCase) Then
                        names.Add(aggregate.Value)
                    End If
                End Using
            Next
            Return names
        End Function
    End Class

    ' Jet's Format(value, 'format') on a date, which SQLite holds as a Julian day.
    <SqliteFunction(Name:="Format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetFormatFunction
        Inherits SqliteFunction

        Private Shared m_registered As Boolean

        Friend Shared Sub Register()
            If Not m_registered Then
                SqliteFunction.RegisterFunction(GetType(JetFormatFunction))
                m_registered = True
            End If
        End Sub

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return Nothing
            Return Date.FromOADate(CDbl(args(0)) - 2415018.5).ToString(CStr(args(1)), Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
