' Stand-in for the Jet OLE DB provider, which Mono does not have (New OleDbConnection throws
' NotImplementedException there). It holds only the OleDb members that the program calls and hands
' the work on to SQLite through Mono.Data.Sqlite, running the program's Jet SQL as Jet would.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Boolean] = 11
        [Date] = 7
        [Double] = 5
    End Enum

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetLeft))
            SqliteFunction.RegisterFunction(GetType(JetDate))
        End Sub

        ''' <summary>
        ''' Takes the Jet form "provider=...;data source=file". As with Jet, a missing file is an
        ''' error, not a new empty database.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Dim Source As Match = Regex.Match(connectionString, "data source=(.*)$", RegexOptions.IgnoreCase)
            Sqlite = New SqliteConnection("Data Source=" & Source.Groups(1).Value & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Value As Object
    End Class

    ''' <summary>
    ''' Jet binds parameters by position: the names are kept by no one.
    ''' </summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim Parameter As New OleDbParameter With {.Value = value}
            Items.Add(Parameter)
            Return Parameter
        End Function

        Public Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Return AddWithValue(name, Nothing)
        End Function
    End Class

    Public Class OleDbCommand
        Public ReadOnly Parameters As New OleDbParameterCollection
        Private ReadOnly Connection As OleDbConnection
        Private ReadOnly CommandText As String

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Me.Connection = connection
            CommandText = sql
        End Sub

        ''' <summary>
        ''' Jet's left() is a function of SQLite's only under a quoted name, since LEFT is a keyword
        ''' there.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            Dim Command As New SqliteCommand(Regex.Replace(CommandText, "\bleft\s*\(", """left""(", RegexOptions.IgnoreCase), Connection.Sqlite)
            For Each Parameter As OleDbParameter In Parameters.Items
                Command.Parameters.Add(New SqliteParameter With {.Value = Parameter.Value})
            Next
            Return Command
        End Function

        ''' <summary>
        ''' Jet stores text written to a Date/Time column as a date. Afterwards every DATETIME column
        ''' that holds such text gets the date in ISO form, which reads back as a Date and sorts by
        ''' date.
        ''' </summary>
        Public Function ExecuteNonQuery() As Integer
            Dim Count As Integer = ToSqlite().ExecuteNonQuery()
            Dim Columns As New DataTable
            Using Adapter As New SqliteDataAdapter("select m.name as t, c.name as c from sqlite_master m join pragma_table_info(m.name) c where m.type='table' and c.type='DATETIME'", Connection.Sqlite)
                Adapter.Fill(Columns)
            End Using
            For Each Column As DataRow In Columns.Rows
                Dim Name As String = """" & Column("c") & """"
                Call New SqliteCommand("update """ & Column("t") & """ set " & Name & "=""jetdate""(" & Name & ") where " & Name & " not glob '[0-9][0-9][0-9][0-9]-*'", Connection.Sqlite).ExecuteNonQuery()
            Next
            Return Count
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly SelectCommand As OleDbCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, connection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using Adapter As New SqliteDataAdapter(SelectCommand.ToSqlite())
                Return Adapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Jet's left(text, n): the first n characters.
    ''' </summary>
    <SqliteFunction(Name:="left", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetLeft
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return Left(Convert.ToString(args(0)), Convert.ToInt32(args(1)))
        End Function
    End Class

    ''' <summary>
    ''' A date written as text in the current culture, in ISO form; other text is returned as it is.
    ''' </summary>
    <SqliteFunction(Name:="jetdate", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetDate
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim Value As Date
            If TypeOf args(0) Is String AndAlso Date.TryParse(args(0), CultureInfo.CurrentCulture, DateTimeStyles.None, Value) Then
                Return Value.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            Return args(0)
        End Function
    End Class

End Namespace
