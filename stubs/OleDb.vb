' Stand-in for the OLE DB provider and the Microsoft Jet engine, which Mono lacks. It is compiled
' into the program and holds only the members that the program calls; the work is handed to SQLite
' through Mono.Data.Sqlite. The database file is the Data Source of the Jet connection string.

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private ReadOnly connectionString_ As String
        Friend sqlite As Mono.Data.Sqlite.SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            connectionString_ = connectionString
        End Sub

        Public Sub Open()
            Dim builder As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString_}
            ' The path keeps the Windows separator; Jet opens an existing file only.
            Dim file As String = CStr(builder("Data Source")).Replace("\", "/")
            If Not IO.File.Exists(file) Then Throw New IO.FileNotFoundException("Не удается найти файл '" + file + "'.", file)
            sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" + file)
            sqlite.Open()
        End Sub

        Public Function BeginTransaction(ByVal isolationLevel As IsolationLevel) As OleDbTransaction
            Return New OleDbTransaction With {.sqlite = sqlite.BeginTransaction(isolationLevel)}
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If sqlite IsNot Nothing Then sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbTransaction
        Friend sqlite As Mono.Data.Sqlite.SqliteTransaction

        Public Sub Commit()
            sqlite.Commit()
        End Sub

        Public Sub Rollback()
            sqlite.Rollback()
        End Sub
    End Class

    ' Values bind by position to the "?" marks.
    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteScalar() As Object
            Return m_SqliteCommand().ExecuteScalar()
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return m_SqliteCommand().ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As Common.DbDataReader
            Return m_SqliteCommand().ExecuteReader()
        End Function

        Private Function m_SqliteCommand() As Mono.Data.Sqlite.SqliteCommand
            ' Jet's date literal #m/d/yyyy# becomes SQLite's date text.
            Dim sql As String = Text.RegularExpressions.Regex.Replace(CommandText, "#([^#]+)#",
                Function(m) Date.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture).ToString("\'yyyy-MM-dd HH:mm:ss\'"))
            Dim command As New Mono.Data.Sqlite.SqliteCommand(sql, Connection.sqlite)
            If Transaction IsNot Nothing Then command.Transaction = Transaction.sqlite
            Dim number As Decimal
            For Each value As Object In Parameters
                ' Jet reads text into its number columns by the regional settings; SQLite takes a point.
                If TypeOf value Is String AndAlso Decimal.TryParse(value, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, number) Then
                    value = value.Replace(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")
                End If
                command.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = value})
            Next
            Return command
        End Function
    End Class

End Namespace
