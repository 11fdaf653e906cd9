' Wraps a filled DataSet and its data adapter so callers can add rows to the first table and write
' changes back through the adapter. The constructor hooks the adapter's RowUpdated event. During
' Update, when a key field name was given, the handler reads @@IDENTITY through the owning Db
' after each inserted row and writes it into that row, so new rows carry their database-assigned
' key.
Imports System.Data
Imports JetOleDb

Public Class DataUpdater
	Private _db As Db
	Private _da As OleDbDataAdapter
	Private _ds As DataSet
	Private _pkfield As String
	
	Public Sub New(db As Db, da As OleDbDataAdapter, ds As DataSet, PrimaryKeyField As String)
		_db = db
		_da = da
		_ds = ds
		_pkfield = PrimaryKeyField
		AddHandler da.RowUpdated, AddressOf OnRowUpdated
	End Sub
	
	Public Function NewRow() As DataRow
		' The row gets the table's schema but is not attached to it until AddRow is called.
		Return DataTable.NewRow()
	End Function
	
	Public Sub AddRow(dr As DataRow)
		DataTable.Rows.Add(dr)
	End Sub
	
	Public Sub Update()
		_da.Update(_ds)
	End Sub
	
	''' <summary>
	''' Only the references are dropped; the connection held by Db stays open, and later calls that
	''' read _ds or _da will fail.
	''' </summary>
	Public Sub Close()
		_da = nothing
		_ds = nothing
	End Sub
	
	Public ReadOnly Property DataSet As DataSet
		Get
			Return _ds
		End Get
	End Property
	
	Public ReadOnly Property DataTable As DataTable
		Get
			Return _ds.Tables(0)
		End Get
	End Property
	
	Public ReadOnly Property Rows As DataRowCollection
		Get
			Return _ds.Tables(0).Rows
		End Get
	End Property
	
	Private Sub OnRowUpdated(sender As Object, args As OleDbRowUpdatedEventArgs)
		If args.Row.RowState <> DataRowState.Unchanged Then
			Console.WriteLine("  Row Updated: " & args.StatementType.ToString & "  " & args.Row.RowState.ToString)
		End If
		' SelectUpdateable passes an empty key name when none is given, which skips this; for an
		' insert with "ID", an identity of 42 is stored as row("ID") = 42.
		If args.StatementType = StatementType.Insert And _pkfield.Length > 0 Then
			' @@IDENTITY is per connection, so this goes through the same Db whose connection ran
			' the insert.
			Dim id As Integer = _db.SelectInteger("SELECT @@IDENTITY")
			args.Row(_pkfield) = id
		End If
	End Sub
End Class
