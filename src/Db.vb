' Holds a connection string and one OleDb connection and runs SQL text against it. Queries come
' back as DataSets, narrowed to a table or a first row, or as scalar values; updatable result sets
' are returned as DataUpdater objects that call SelectInteger back on this Db to read new identity
' values. Open must be called before any query method, because each one creates its command from
' the current connection. Each query method logs and rethrows any exception, and the ToSql helpers
' turn values into literals for building SQL strings.
Imports System
Imports System.Data
Imports JetOleDb

Public Class Db
	Private _conn As OleDbConnection
	Private _cs As String
	
	Public Sub New(ConnectionString As String)
		_cs = ConnectionString
	End Sub
	
	Public ReadOnly Property State As ConnectionState
		Get
			' Reads the live connection, so this needs Open first; after Close, _conn is Nothing.
			Return _conn.State
		End Get
	End Property
	
	Public ReadOnly Property FileName As String
		Get
			Return _conn.DataSource
		End Get
	End Property
	
	Private ReadOnly Property ConnectionString As String
		Get
			Return _cs
		End Get
	End Property
	
	Public Sub Open()
		' Reopening closes the previous connection first, so only one is held at a time.
		If _conn IsNot Nothing Then Close
		_conn = New OleDbConnection(ConnectionString)
		_conn.Open()
	End Sub
	
	Public Sub Close()
		If _conn IsNot Nothing Then _conn.Close
		_conn = Nothing
	End Sub
	
	Public Function SelectRow(sql As String) As DataRow
		Dim dt As DataTable = SelectTable(sql)
		' An empty result gives Nothing rather than an exception.
		If dt.Rows.Count > 0 Then Return dt.Rows(0)
		Return Nothing
	End Function
	
	Public Function SelectTable(sql As String) As DataTable
		Dim ds As DataSet = SelectSet(sql)
		' The table is Nothing when the command returned no result set.
		If ds.Tables.Count > 0 Then Return ds.Tables(0)
		Return Nothing
	End Function
	
	Public Function SelectSet(sql As String) As DataSet
		Dim cmd As OleDbCommand = _conn.CreateCommand
		Try
			Console.WriteLine(sql)
			cmd.CommandText = sql
			Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)
			Dim ds As DataSet = New DataSet
			da.Fill(ds)
			Return ds
		Catch ex As Exception
			Console.WriteLine(ex.ToString())
			Throw
		End Try
	End Function
	
	Public Function SelectUpdateable(sql As String) As DataUpdater
		Return SelectUpdateable(sql, String.Empty)
	End Function
	
	Public Function SelectUpdateable(sql As String, PrimaryKeyField As String) As DataUpdater
		Dim cmd As OleDbCommand = _conn.CreateCommand
		Try
			Console.WriteLine(sql)
			cmd.CommandText = sql
			Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)
			' The builder is not stored; it generates the insert, update and delete commands when
			' the adapter updates, which needs the query to return a primary key or unique column.
			Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(da)
			Dim ds As DataSet = New DataSet
			da.Fill(ds)
			' Passing Me lets the updater read @@IDENTITY on this same connection after inserts.
			Return New DataUpdater(Me, da, ds, PrimaryKeyField)
		Catch ex As Exception
			Console.WriteLine(ex.ToString())
			Throw
		End Try
	End Function
	
	Public Function SelectInteger(sql As String) As Integer
		Return SelectInteger(sql, 0)
	End Function
	
	Public Function SelectInteger(sql As String, DefaultValue As Integer) As Integer
		Dim cmd As OleDbCommand = _conn.CreateCommand
		Try
			cmd.CommandText = sql
			Dim o As Object = cmd.ExecuteScalar
			' Nothing means no rows and DBNull means a null first column; both give DefaultValue,
			' which the one-argument overload sets to 0.
			If o Is Nothing Or o Is DBNull.Value Then Return DefaultValue
			Return CType(o, Integer)
		Catch ex As Exception
			Console.WriteLine(ex.ToString())
			Throw
		End Try
	End Function	
	
	Public Sub ExecuteNonQuery(sql As String)
		Dim cmd As OleDbCommand = _conn.CreateCommand
		Try
			Console.WriteLine(sql)
			cmd.CommandText = sql
			cmd.CommandType = CommandType.Text
			cmd.ExecuteNonQuery()
		Catch ex As Exception
			Console.WriteLine(ex.ToString())
			Throw
		End Try
	End Sub
	
	Public Function ExecuteScalar(sql As String) As object
		Dim cmd As OleDbCommand = _conn.CreateCommand
		Try
			Console.WriteLine(sql)
			cmd.CommandText = sql
			' Unlike SelectInteger, Nothing and DBNull are returned unchanged.
			Return cmd.ExecuteScalar
		Catch ex As Exception
			Console.WriteLine(ex.ToString())
			Throw
		End Try
	End Function
	
	Public Shared Function ToSql(value As Date) As String
		' Access date literals are wrapped in # rather than quotes and read month first, whatever the
		' regional settings.
		Return "#" + value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) + "#"
	End Function
	
	Public Shared Function ToSql(value As String) As String
		' Doubling each single quote escapes it, so it's becomes 'it''s'.
		Return "'" + value.Replace("'", "''") + "'"
	End Function
	
	''' <summary>
	''' Only DateTime gets the date format; any other value is quoted as text, so the number 5
	''' becomes '5'.
	''' </summary>
	Public Shared Function ToSql(value As Object) As String
		If TypeOf value Is DateTime Then
			Return ToSql(CDate(value))
		Else
			Return "'" + value.ToString.Replace("'", "''") + "'"
		End If
	End Function
	
End Class
