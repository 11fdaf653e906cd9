' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 compatibility library), which is
' not on this machine. Only the members the program calls are here.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>An item of a combo or list box: the text it shows and its ItemData.</summary>
    Public Class ListBoxItem
        Public ItemString As String
        Public ItemData As Integer

        Public Sub New(ByVal itemString As String, ByVal itemData As Integer)
            Me.ItemString = itemString
            Me.ItemData = itemData
        End Sub

        Public Overrides Function ToString() As String
            Return ItemString
        End Function
    End Class

    ''' <summary>A VB6 String * n: starts as n null characters; a value is padded with spaces or cut to n.</summary>
    Public Class FixedLengthString
        Private ReadOnly _length As Integer
        Private _value As String

        Public Sub New(ByVal length As Integer)
            _length = length
            _value = New String(ChrW(0), length)
        End Sub

        Public Property Value() As String
            Get
                Return _value
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                _value = If(v.Length >= _length, v.Substring(0, _length), v.PadRight(_length))
            End Set
        End Property
    End Class

    Public Module Support

        Public Sub SetItemData(ByVal list As ComboBox, ByVal index As Integer, ByVal itemData As Integer)
            list.Items(index) = New ListBoxItem(list.Items(index).ToString(), itemData)
        End Sub

        ''' <summary>
        ''' VB6 Format for the formats the program passes: "(###) ###-####" on a ten-digit number
        ''' (other text is left as it is), and date formats such as "mm/dd/yyyy" or "YYYY,MM,DD".
        ''' </summary>
        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            If expression Is Nothing OrElse TypeOf expression Is DBNull Then Return ""
            Dim text As String = expression.ToString()
            If style.Contains("#") Then
                Dim digits As String = text.Trim()
                If Not Regex.IsMatch(digits, "^\d+$") OrElse digits.Length <> style.Split("#"c).Length - 1 Then Return text
                Dim result As New System.Text.StringBuilder()
                Dim i As Integer = 0
                For Each c As Char In style
                    If c = "#"c Then
                        result.Append(digits(i))
                        i += 1
                    Else
                        result.Append(c)
                    End If
                Next
                Return result.ToString()
            End If
            Dim d As Date
            If TypeOf expression Is Date Then
                d = CDate(expression)
            ElseIf Not Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                Return text
            End If
            Dim pattern As String = style.ToLowerInvariant().Replace("mm", "MM")
            Return d.ToString(Regex.Replace(pattern, "[^yMd]", "'$0'"), CultureInfo.InvariantCulture)
        End Function

    End Module

End Namespace
