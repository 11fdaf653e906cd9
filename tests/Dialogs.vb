Imports System.Windows.Forms

''' <summary>
''' Answers the modal dialogs the program opens, as a user would: each tick hands every open form of the
''' program (a message box too) to the answer, which clicks or closes it.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Private ReadOnly _timer As New Timer()
    Public ReadOnly Seen As New List(Of String)

    Public Sub New(ByVal answer As Func(Of Form, Boolean))
        _timer.Interval = 100
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        Dim text As Object = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)
                                        If f.Visible AndAlso f.Modal AndAlso answer(f) Then Seen.Add(f.GetType().Name & ": " & If(text, f.Text).ToString())
                                    Next
                                End Sub
        _timer.Start()
    End Sub

    ''' <summary>Closes a message box with the given answer.</summary>
    Public Shared Function MessageBox(ByVal f As Form, ByVal result As DialogResult) As Boolean
        If f.GetType().Name <> "MessageBoxForm" Then Return False
        f.DialogResult = result
        Return True
    End Function

    ''' <summary>Types the answer into an input box and presses OK.</summary>
    Public Shared Function InputBox(ByVal f As Form, ByVal answer As String) As Boolean
        If f.GetType() IsNot GetType(Form) OrElse Not f.Controls.OfType(Of TextBox)().Any() Then Return False
        Dim controls As List(Of Control) = f.Controls.Cast(Of Control)().ToList()
        controls.OfType(Of TextBox)().First().Text = answer
        controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
