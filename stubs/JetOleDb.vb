' Stand-in for the Jet 4.0 OLE DB provider (System.Data.OleDb over an Access file), which cannot be
' had here. It hands the work on to SQLite through Mono.Data.Sqlite and gives the program's Jet SQL
' its Jet meaning where SQLite differs: #date# literals, Date(), an alias after the table name of an Update
' with qualified Set columns, SELECT @@IDENTITY, Year(), Mid(), Val(), and "alias.column" names for a
' column that two tables of a Select * share.
Imports System.Data
Imports System.Data.Common
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace JetOleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection
        Private ReadOnly _file As String

        ''' <summary>Takes the Data Source of a Jet connection string; backslashes become slashes.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim m As Match = Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
            _file = m.Groups(1).Value.Trim().Replace("\"c, "/"c)
            Dim csb As New SqliteConnectionStringBuilder()
            csb.DataSource = _file
            csb.FailIfMissing = True
            Inner = New SqliteConnection(csb.ToString())
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public ReadOnly Property DataSource As String
            Get
                Return _file
            End Get
        End Property

        ''' <summary>A missing file fails with the error Jet gives (HResult -2147467259).</summary>
        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Me)
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly _conn As OleDbConnection
        Public CommandText As String
        Public CommandType As CommandType = CommandType.Text

        Friend Sub New(ByVal conn As OleDbConnection)
            _conn = conn
        End Sub

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Friend Function ToSqlite() As SqliteCommand
            Return JetSql.ToSqlite(CommandText, _conn.Inner)
        End Function
    End Class

    Public Delegate Sub OleDbRowUpdatedEventHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

    Public Class OleDbRowUpdatedEventArgs
        Inherits EventArgs
        Public ReadOnly Row As DataRow
        Public ReadOnly StatementType As StatementType

        Public Sub New(ByVal row As DataRow, ByVal statementType As StatementType)
            Me.Row = row
            Me.StatementType = statementType
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Inner As SqliteDataAdapter
        Public Event RowUpdated As OleDbRowUpdatedEventHandler

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Inner = New SqliteDataAdapter(selectCommand.ToSqlite())
            AddHandler Inner.RowUpdated, Sub(s, e) RaiseEvent RowUpdated(Me, New OleDbRowUpdatedEventArgs(e.Row, e.StatementType))
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            Return Inner.Fill(ds)
        End Function

        Public Function Update(ByVal ds As DataSet) As Integer
            Return Inner.Update(ds)
        End Function
    End Class

    ''' <summary>Generates the adapter's insert, update and delete commands; rows are found by their key.</summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly _inner As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            _inner = New SqliteCommandBuilder(adapter.Inner)
            _inner.ConflictOption = ConflictOption.OverwriteChanges
        End Sub
    End Class

    ''' <summary>Rewrites Jet SQL as SQLite SQL; values it takes out of the text become parameters.</summary>
    Public Module JetSql
        Private ReadOnly DateLiteral As New Regex("#([^#']+)#")
        Private ReadOnly UpdateAlias As New Regex("^\s*Update\s+(\w+)\s+(?!Set\b)(\w+)\s+Set\s", RegexOptions.IgnoreCase)
        Private ReadOnly SelectStar As New Regex("^\s*Select\s+\*\s+From\s+(.+?)(\s+Where\s.*|\s+Order\s+By\s.*|\s*;?\s*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        Public Function ToSqlite(ByVal jet As String, ByVal conn As SqliteConnection) As SqliteCommand
            Dim cmd As SqliteCommand = conn.CreateCommand()
            Dim sql As String = DateLiteral.Replace(jet, Function(m)
                                                             Dim p As New SqliteParameter("@d" & cmd.Parameters.Count, DbType.DateTime)
                                                             p.Value = Date.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)
                                                             cmd.Parameters.Add(p)
                                                             Return p.ParameterName
                                                         End Function)
            Dim u As Match = UpdateAlias.Match(sql)
            If u.Success Then
                sql = "Update " & u.Groups(1).Value & " Set " & sql.Substring(u.Length)
                sql = Regex.Replace(sql, "\b" & u.Groups(2).Value & "\.", "")
            End If
            sql = Regex.Replace(sql, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bYear\s*\(", "0 + strftime('%Y', ", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bMid\s*\(", "substr(", RegexOptions.IgnoreCase)
            ' SQLite reads a text's leading number when it adds to it, as Val does.
            sql = Regex.Replace(sql, "\bVal\s*\(", "0 + (", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bDate\(\)", "datetime('now', 'localtime', 'start of day')", RegexOptions.IgnoreCase)
            cmd.CommandText = ExpandSelectStar(sql, conn)
            Return cmd
        End Function

        ''' <summary>
        ''' Select * over several tables names a column that two of them share "alias.column", as Jet
        ''' does, and every other column by its plain name.
        ''' </summary>
        Private Function ExpandSelectStar(ByVal sql As String, ByVal conn As SqliteConnection) As String
            Dim m As Match = SelectStar.Match(sql)
            If Not m.Success OrElse Not m.Groups(1).Value.Contains(",") Then Return sql
            Dim tables As New List(Of String())
            For Each part As String In m.Groups(1).Value.Split(","c)
                Dim words As String() = Regex.Split(part.Trim(), "\s+(?:AS\s+)?", RegexOptions.IgnoreCase)
                tables.Add(New String() {words(0), If(words.Length > 1, words(1), words(0))})
            Next
            Dim columns As New List(Of String())
            For Each t As String() In tables
                Using info As SqliteCommand = conn.CreateCommand()
                    info.CommandText = "PRAGMA table_info(""" & t(0) & """)"
                    Using r As SqliteDataReader = info.ExecuteReader()
                        While r.Read()
                            columns.Add(New String() {t(1), r.GetString(1)})
                        End While
                    End Using
                End Using
            Next
            Dim list As New List(Of String)
            For Each c As String() In columns
                Dim name As String = c(1)
                Dim isShared As Boolean = columns.FindAll(Function(o) String.Equals(o(1), name, StringComparison.OrdinalIgnoreCase)).Count > 1
                list.Add(c(0) & ".""" & name & """ AS """ & If(isShared, c(0) & "." & name, name) & """")
            Next
            Return "Select " & String.Join(", ", list) & " From " & m.Groups(1).Value & m.Groups(2).Value
        End Function
    End Module

End Namespace
