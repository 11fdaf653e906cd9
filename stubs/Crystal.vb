' Stand-in for Crystal Reports (CrystalDecisions.*), a report renderer that cannot be had here. A
' report definition is a plain text file of "Key: value" lines (Title, Tables, Fields, Where,
' Group By, Order By, Totals; Layout: Record puts each field on a line of its own; Parameters names
' the values the user is asked for, which Where reads as {?Name}). The report reads its rows through
' the Jet stand-in from the database file that ApplyLogOnInfo names, narrowed by
' RecordSelectionFormula, and renders them as text: the printer, a device, gets that text on
' standard output; the viewer shows it.
Imports System.ComponentModel
Imports System.Data
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Mono.Data.Sqlite

Namespace CrystalDecisions.Shared
    Public Class ConnectionInfo
        Public ServerName As String
        Public DatabaseName As String
    End Class

    Public Class TableLogOnInfo
        Public ReadOnly ConnectionInfo As New ConnectionInfo()
    End Class

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

    Public Interface IParameterField
    End Interface
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(48)
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class Table
        Public ReadOnly Name As String
        Friend DatabaseName As String

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub ApplyLogOnInfo(ByVal info As CrystalDecisions.Shared.TableLogOnInfo)
            ' Only DatabaseName is kept, and RenderText reads just the first table's; Crystal
            ' Reports applies the whole logon (server, database, user and password) to each table
            ' it is given.
            DatabaseName = info.ConnectionInfo.DatabaseName
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Tables As New List(Of Table)
    End Class

    Public Class PrintOptions
        Public PrinterName As String = ""
    End Class

    Public Class Section
    End Class

    Public Class ReportDefinition
        ''' <summary>
        ''' This list is never filled in this stub; Crystal Reports lists the report's sections here
        ''' once a report is loaded.
        ''' </summary>
        Public ReadOnly Sections As New List(Of Section)
    End Class

    Public Class DataDefinition
        Public ReadOnly ParameterFields As New List(Of CrystalDecisions.Shared.IParameterField)
    End Class

    ''' <summary>
    ''' A value the report asks the user for: TagRange (first and last tag number), DateRange (first
    ''' and last date) or Date (one date). Where reads a range as "field in {?Name}", a date as {?Name}.
    ''' </summary>
    Friend Class ParameterField
        Implements CrystalDecisions.Shared.IParameterField
        Friend ReadOnly Name As String
        Friend Values As New List(Of Object)

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _definition As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly Database As New Database()
        Public ReadOnly PrintOptions As New PrintOptions()
        Public ReadOnly ReportDefinition As New ReportDefinition()
        Public ReadOnly DataDefinition As New DataDefinition()
        Public RecordSelectionFormula As String = ""
        Public FileName As String

        ''' <summary>Reads a report definition; a missing file fails.</summary>
        Public Sub Load(ByVal path As String)
            Dim file As String = path.Replace("\"c, "/"c)
            ' A missing file throws FileNotFoundException here, while Crystal Reports throws its
            ' LoadSaveReportException with this message.
            If Not IO.File.Exists(file) Then Throw New FileNotFoundException("Load report failed.", path)
            FileName = path
            For Each line As String In IO.File.ReadAllLines(file)
                Dim i As Integer = line.IndexOf(":"c)
                If i > 0 Then _definition(line.Substring(0, i).Trim()) = line.Substring(i + 1).Trim()
            Next
            For Each part As String In Value("Tables").Split(","c)
                Dim words As String() = part.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Database.Tables.Add(New Table(words(0)))
                _aliases(words(0)) = words(words.Length - 1)
            Next
            For Each name As String In Value("Parameters").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
                DataDefinition.ParameterFields.Add(New ParameterField(name.Trim()))
            Next
        End Sub

        ''' <summary>Asks the user for each parameter value not given yet; False when a prompt is cancelled.</summary>
        Private Function AskParameters() As Boolean
            For Each p As ParameterField In DataDefinition.ParameterFields
                If p.Values.Count > 0 Then Continue For
                Dim isTag As Boolean = p.Name.StartsWith("Tag")
                Dim what As String = If(isTag, "tag number", "date")
                Dim values As New List(Of Object)
                For Each prompt As String In If(p.Name.EndsWith("Range"), {"first " & what, "last " & what}, {what})
                    Dim v As Object = Nothing
                    Do
                        Dim answer As String = Interaction.InputBox("Enter the " & prompt, Value("Title"))
                        If answer = "" Then Return False
                        Dim tag As Long, day As Date
                        If isTag AndAlso Long.TryParse(answer.Trim(), tag) Then v = tag
                        If Not isTag AndAlso Date.TryParse(answer, CultureInfo.CurrentCulture, DateTimeStyles.None, day) Then v = day.Date
                        If v Is Nothing Then MsgBox("""" & answer & """ is not a " & what & ".", MsgBoxStyle.Exclamation, Value("Title"))
                    Loop While v Is Nothing
                    values.Add(v)
                Next
                p.Values = values
            Next
            Return True
        End Function

        Private Function Value(ByVal key As String) As String
            Dim v As String = Nothing
            Return If(_definition.TryGetValue(key, v), v, "")
        End Function

        ''' <summary>The record selection in Jet SQL: {Table.Column} names its alias, Date(y,m,d) a date.</summary>
        Private Function Selection() As String
            Dim s As String = Regex.Replace(RecordSelectionFormula, "\{(\w+)\.(\w+)\}", Function(m) If(_aliases.ContainsKey(m.Groups(1).Value), _aliases(m.Groups(1).Value), m.Groups(1).Value) & "." & m.Groups(2).Value)
            Return Regex.Replace(s, "Date\s*\(\s*(\d+)\s*,\s*(\d+)\s*,\s*(\d+)\s*\)", Function(m) "#" & New Date(CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), CInt(m.Groups(3).Value)).ToString(CultureInfo.InvariantCulture) & "#")
        End Function

        Friend Function Sql() As String
            Dim where As New List(Of String)
            Dim selected As String = Selection()
            Dim condition As String = Regex.Replace(Value("Where"), "\bin\s+\{\?(\w+)\}", "between @${1}0 and @${1}1", RegexOptions.IgnoreCase)
            condition = Regex.Replace(condition, "\{\?(\w+)\}", "@${1}0")
            If condition <> "" Then where.Add("(" & condition & ")")
            If selected.Trim() <> "" Then where.Add("(" & selected & ")")
            Dim text As String = "Select " & Value("Fields") & " From " & Value("Tables")
            If where.Count > 0 Then text &= " Where " & String.Join(" and ", where)
            If Value("Group By") <> "" Then text &= " Group By " & Value("Group By")
            If Value("Order By") <> "" Then text &= " Order By " & Value("Order By")
            Return text
        End Function

        ''' <summary>The report as text: title, a header, one line a record, the count and totals; Nothing when a parameter prompt is cancelled.</summary>
        Friend Function RenderText() As String
            If Not AskParameters() Then Return Nothing
            Dim conn As New JetOleDb.OleDbConnection("Data Source=" & Database.Tables(0).DatabaseName)
            Dim data As New DataSet()
            conn.Open()
            Try
                Dim cmd As JetOleDb.OleDbCommand = conn.CreateCommand()
                cmd.CommandText = Sql()
                Dim adapter As New JetOleDb.OleDbDataAdapter(cmd)
                For Each p As ParameterField In DataDefinition.ParameterFields
                    For i As Integer = 0 To p.Values.Count - 1
                        adapter.Inner.SelectCommand.Parameters.Add(New SqliteParameter("@" & p.Name & i, p.Values(i)))
                    Next
                Next
                adapter.Fill(data)
            Finally
                conn.Close()
            End Try
            Dim table As DataTable = data.Tables(0)
            Dim cells As New List(Of String())
            cells.Add(table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
            For Each row As DataRow In table.Rows
                cells.Add(row.ItemArray.Select(AddressOf Show).ToArray())
            Next
            Dim widths As Integer() = Enumerable.Range(0, table.Columns.Count).Select(Function(i) cells.Max(Function(r) r(i).Length)).ToArray()
            Dim out As New StringBuilder()
            out.AppendLine(Value("Title"))
            out.AppendLine()
            If Value("Layout") = "Record" Then
                For Each r As String() In cells.Skip(1)
                    For i As Integer = 0 To r.Length - 1
                        out.AppendLine(cells(0)(i).PadRight(widths.Max()) & "  " & r(i))
                    Next
                    out.AppendLine()
                Next
            Else
                For Each r As String() In cells
                    out.AppendLine(String.Join("  ", r.Select(Function(c, i) c.PadRight(widths(i)))).TrimEnd())
                Next
            End If
            out.AppendLine()
            out.AppendLine(table.Rows.Count & " record(s)")
            For Each name As String In Value("Totals").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
                Dim total As Decimal = table.Rows.Cast(Of DataRow)().Sum(Function(r) If(IsDBNull(r(name.Trim())), 0D, CDec(r(name.Trim()))))
                out.AppendLine("Total " & name.Trim() & ": " & total.ToString("C2", CultureInfo.CurrentCulture))
            Next
            Return out.ToString()
        End Function

        Private Shared Function Show(ByVal v As Object) As String
            If TypeOf v Is Date Then Return CDate(v).ToString("d", CultureInfo.CurrentCulture)
            If TypeOf v Is Decimal OrElse TypeOf v Is Double Then Return CDec(v).ToString("C2", CultureInfo.CurrentCulture)
            Return Convert.ToString(v, CultureInfo.CurrentCulture).Trim()
        End Function

        ''' <summary>The printer is a device: its stand-in writes each copy to standard output.</summary>
        Public Sub PrintToPrinter(ByVal copies As Integer, ByVal collated As Boolean, ByVal startPage As Integer, ByVal endPage As Integer)
            ' Parameters that have no values are asked for here through InputBox; Crystal Reports'
            ' PrintToPrinter does not prompt and throws on missing parameter values. The collated,
            ' startPage and endPage arguments are ignored, unlike Crystal Reports, which prints
            ' the page range it is given.
            Dim text As String = RenderText()
            If text Is Nothing Then Return
            For i As Integer = 1 To copies
                Console.WriteLine("=== Printer: " & If(PrintOptions.PrinterName = "", "(default)", PrintOptions.PrinterName) & " ===")
                Console.Write(text)
            Next
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms
    ''' <summary>Shows the report set as ReportSource as read-only text.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _text As New TextBox()
        Private _source As Object

        Public Sub New()
            _text.Multiline = True
            _text.ReadOnly = True
            _text.ScrollBars = ScrollBars.Both
            _text.WordWrap = False
            _text.Font = New Drawing.Font(Drawing.FontFamily.GenericMonospace, 9)
            _text.TabStop = False
            _text.Dock = DockStyle.Fill
            Controls.Add(_text)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                Dim text As String = DirectCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument).RenderText()
                ' A parameter prompt cancelled: the viewer's modal form ends with nothing shown.
                If text Is Nothing Then
                    ' Crystal Reports' viewer shows its own parameter prompt and leaves its form
                    ' open on cancel; this stub ends the form's modal run by setting its
                    ' DialogResult.
                    FindForm().DialogResult = DialogResult.Cancel
                    Return
                End If
                _text.Text = text.Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf)
            End Set
        End Property
    End Class
End Namespace
