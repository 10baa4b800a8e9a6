' Stand-in for System.Data.OleDb and the Jet engine behind it: Mono does not implement OleDb
' ("OleDb is not implemented") and no Jet engine is to be had. Compiled into the program, these
' types win over Mono's and hand the work on to SQLite through Mono.Data.Sqlite. Only the members
' the program calls are here, with the Jet behaviour it relies on: parameters bind by position in
' the order they are added, dates are stored so that they compare, sort and read back as dates,
' and a unique-index violation raises Jet's own message. The Data Source of the connection string
' is the database file; when it is missing at its first open it is made from the .sql file of the
' same name beside it.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Double] = 5
        [Date] = 7
        BigInt = 20
        Numeric = 131
        VarChar = 200
    End Enum

    Public Class OleDbConnection
        Private ReadOnly file As String
        Friend Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            file = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim
        End Sub

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim isNew As Boolean = Not IO.File.Exists(file)
            Dim schema As String = IO.Path.ChangeExtension(file, ".sql")
            If isNew Then schema = IO.File.ReadAllText(schema)
            Sqlite = New SqliteConnection("Data Source=" & file & ";Version=3")
            Sqlite.Open()
            If isNew Then
                Using create As New SqliteCommand(schema, Sqlite)
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            Sqlite = Nothing
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property OleDbType As OleDbType
        Public Property Value As Object

        ''' <summary>The value as SQLite stores it: dates as sortable text, numbers as numbers.</summary>
        Friend Function Bound() As Object
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then Return DBNull.Value
            Select Case OleDbType
                Case OleDbType.Date
                    Return CDate(Value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                Case OleDbType.BigInt
                    Return CLng(Value)
                Case OleDbType.Double, OleDbType.Numeric
                    Return CDbl(Value)
            End Select
            Return Value
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly List As New List(Of OleDbParameter)

        Public Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter With {.OleDbType = oleDbType}
            List.Add(p)
            Return p
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As OleDbParameter = Add(parameterName, If(TypeOf value Is Date, OleDbType.Date, OleDbType.VarChar))
            p.Value = value
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly text As String
        Private ReadOnly connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            text = cmdText
            Me.connection = connection
        End Sub

        ''' <summary>Jet ignores parameter names: each @name is a placeholder filled in turn.</summary>
        Friend Function ToSqlite() As SqliteCommand
            If connection.Sqlite Is Nothing Then Throw New InvalidOperationException("The command requires an open and available Connection.")
            Dim sql As String = Regex.Replace(text, "@\w+", "?")
            If sql.Split("?"c).Length - 1 > Parameters.List.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            Dim command As New SqliteCommand(sql, connection.Sqlite)
            For Each p As OleDbParameter In Parameters.List
                command.Parameters.Add(New SqliteParameter With {.Value = p.Bound()})
            Next
            Return command
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Return ToSqlite().ExecuteNonQuery()
            Catch ex As SqliteException When ex.Message.Contains("UNIQUE")
                Throw New Exception("The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship.  Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again.", ex)
            End Try
        End Function

        Public Function ExecuteScalar() As Object
            Return ToSqlite().ExecuteScalar()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function
    End Class

    ''' <summary>Holds the rows it read, so that closing the connection leaves nothing open.</summary>
    Public Class OleDbDataReader
        Private ReadOnly rows As New List(Of Object())
        Private index As Integer = -1

        Friend Sub New(ByVal reader As SqliteDataReader)
            While reader.Read
                Dim values(reader.FieldCount - 1) As Object
                reader.GetValues(values)
                rows.Add(values)
            End While
            reader.Close()
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return rows.Count > 0
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return rows(index)(ordinal)
            End Get
        End Property

        Public Function Read() As Boolean
            index += 1
            Return index < rows.Count
        End Function

        Public Sub Close()
            index = rows.Count
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly command As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            command = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            command = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adapter As New SqliteDataAdapter(command.ToSqlite())
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class

End Namespace
