' Shared helpers for a Windows Forms program: padding and splitting strings, turning database
' nulls into defaults, converting between a few month-first date layouts, filling and searching
' combo boxes by integer item data, and reading the default printer, free disk space and desktop
' folder through Win32 calls. Most functions stand alone. The date conversion is the main chain:
' ConvertDateFormat picks one of three private helpers from the input and output layouts, and
' those helpers build on PadL, CharsLeftOfValue and CharsRightOfValue. LoadComboListFromTable and
' FindMatch work as a pair, the first storing each row's key as item data and the second finding
' the index that carries a key. Option Strict Off lets NoNull's Object result flow into Decimal
' and String returns without casts.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports System.Windows.Forms
Module modCusFunctions

    ''' <summary>
    ''' Reads the "device" entry of the [windows] profile section, whose text is comma-separated
    ''' with the printer name first, and returns that name only if it also appears in printers;
    ''' otherwise it returns an empty string.
    ''' </summary>
    Public Function GetDefaultPrinter(ByVal printers As System.Drawing.Printing.PrinterSettings.StringCollection) As String
        Dim ret As Integer
        Dim sPrinter As String
        Dim printer As String
        Dim buffer As New VB6.FixedLengthString(254)

        printer = String.Empty

        ' The ",,," default means a missing entry yields an empty first field, which then matches
        ' no printer.
        ret = GetProfileString("windows", "device", ",,,", buffer.Value, 254)
        sPrinter = Left(buffer.Value, InStr(buffer.Value, vbNullChar) - 1)

        Dim DefaultPrinter() As String = Split(sPrinter, ",")

        For Each printer In printers
            If printer = DefaultPrinter(0) Then Exit For
        Next

        ' When the loop ends without a match, printer still holds the last name enumerated, so it
        ' has to be cleared here.
        If printer <> DefaultPrinter(0) Then printer = String.Empty

        GetDefaultPrinter = printer

    End Function


    ''' <summary>
    ''' Trims Text, then either pads it on the left with ch up to ln characters or cuts it to its
    ''' leftmost ln characters; for example PadL("7", "0", 2) gives "07" and PadL("12345", "0", 3)
    ''' gives "123".
    ''' </summary>
    Public Function PadL(ByVal Text As String, ByVal ch As String, ByVal ln As Byte) As String
        Dim nLen As Byte

        Text = Trim(Text)
        nLen = Len(Text)

        Select Case nLen
            Case Is < ln
                ' Each pass adds all of ch; a longer ch can pass ln, so the leftmost extra
                ' characters are cut off.
                Do Until nLen >= ln
                    Text = ch & Text
                    nLen = Len(Text)
                Loop
                Text = Right(Text, ln)
            Case Is > ln
                Text = Left(Text, ln)
        End Select
        PadL = Text
    End Function

    ''' <summary>
    ''' Mirror of PadL that appends ch on the right; after padding, Left cuts any overshoot from a
    ''' multi-character ch off the right end, so PadR("ab", "xy", 3) gives "abx".
    ''' </summary>
    Public Function PadR(ByVal Text As String, ByVal ch As String, ByVal ln As Byte) As String
        Dim nLen As Byte

        Text = Trim(Text)
        nLen = Len(Text)

        Select Case nLen
            Case Is < ln
                Do Until nLen >= ln
                    Text = Text & ch
                    nLen = Len(Text)
                Loop
                Text = Left(Text, ln)
            Case Is > ln
                Text = Left(Text, ln)
        End Select
        PadR = Text
    End Function

    ''' <summary>
    ''' Forwards to NoNull with no return type, so Nothing or DBNull becomes "" and any other value
    ''' comes back trimmed.
    ''' </summary>
    Public Function NoNullString(ByRef Item As String) As String
        Return NoNull(Item)
    End Function

    Public Function NoNullString(ByRef Item As Object) As String
        Return NoNull(Item)
    End Function

    ''' <summary>
    ''' Nulls become 0; any other value is returned as is and converted to Decimal on return, so it
    ''' must be numeric.
    ''' </summary>
    Public Function NoNullDecimal(ByRef Item As Object) As Decimal
        Return NoNull(Item, "N")
    End Function


    ''' <summary>
    ''' Maps DBNull and Nothing to a default chosen by ReturnType: "N" and "B" give 0, anything else
    ''' gives "" and trims non-null values.
    ''' </summary>
    Public Function NoNull(ByRef Item As Object, Optional ByRef ReturnType As String = "") As Object
        Dim Tmp As Object

        Tmp = Item

        ' DBNull is folded into Nothing so each branch below needs only one null test.
        If Tmp Is DBNull.Value Then Tmp = Nothing

        Select Case ReturnType
            Case "N"
                NoNull = IIf(Tmp Is Nothing, 0, Tmp)
            Case "B"
                NoNull = IIf(Tmp Is Nothing, 0, Tmp)
            Case Else
                NoNull = IIf(Tmp Is Nothing, String.Empty, Trim(Tmp))
        End Select
    End Function

    ''' <summary>
    ''' Returns the text before the first occurrence of CharValue, or "" if it is absent; "3/7/24"
    ''' with "/" gives "3".
    ''' </summary>
    Public Function CharsLeftOfValue(ByVal TextField As String, ByRef CharValue As String) As String
        Dim i As Integer

        i = InStr(TextField, CharValue)
        If i <> 0 Then
            CharsLeftOfValue = Left(TextField, i - 1)
        Else
            CharsLeftOfValue = ""
        End If

    End Function

    Public Function CharsRightOfValue(ByVal TextField As String, ByRef CharValue As String) As String
        Dim i As Integer, Lng As Integer

        i = InStr(TextField, CharValue)
        Lng = Len(TextField)
        If (i <> 0) And (Lng > 0) Then
            ' Lng - i skips exactly one character past the match, so "3/7/24" with "/" gives
            ' "7/24"; with a longer CharValue the rest of it stays at the front of the result.
            CharsRightOfValue = Right(TextField, Lng - i)
        Else
            CharsRightOfValue = ""
        End If

    End Function

    ''' <summary>
    ''' Returns the field before the first Delimiter and removes it and one following character from
    ''' lcLine, so "a,b,c" returns "a" and leaves "b,c".
    ''' </summary>
    Public Function GetNextField(ByRef lcLine As String, ByVal Delimiter As String) As String
        Dim i As Integer

        i = InStr(lcLine, Delimiter)
        If i = 0 Then
            ' With no delimiter left, the whole line is returned but lcLine is not emptied, so a
            ' calling loop must detect the last field itself.
            GetNextField = lcLine
        Else
            GetNextField = Left(lcLine, i - 1)
            lcLine = Right(lcLine, Len(lcLine) - i)
        End If
    End Function


    Public Function GetNumericPortion(ByRef s As String) As Single
        '-- Returns the numeric characters found in s
        '   as a number.
        '   Returns -1 if no occurences of numeric chars.
        '   returns 1 if s is nothing.
        Dim i As Integer
        Dim x As String

        If s Is Nothing Then
            GetNumericPortion = 1
        Else
            ' s is ByRef, so the caller's string is left trimmed.
            s = Trim(s)
            x = String.Empty
            For i = 1 To s.Length
                ' Each character is tested on its own, so digits scattered through the text are
                ' joined: "A1B2" gives 12.
                If IsNumeric(Right(Left(s, i), 1)) Then
                    x = x & Right(Left(s, i), 1)
                End If
            Next
            If Trim(x) <> "" Then GetNumericPortion = CSng(x) Else GetNumericPortion = -1
        End If
    End Function

    Public Function CheckForSlash(ByVal Path As String) As String
        ' A blank or all-space path gives "", but a non-blank path is returned untrimmed.
        If Trim(Path) = "" Then
            CheckForSlash = ""
        ElseIf Right(Path, 1) = "\" Then
            CheckForSlash = Path
        Else
            CheckForSlash = Path & "\"
        End If
    End Function

    ''' <summary>
    ''' Returns the index of the first item whose ItemData equals TheItemData, reading each item as
    ''' a VB6 ListBoxItem; no match also returns 0, the same as a match at index 0.
    ''' </summary>
    Public Function FindMatch(ByRef TheItemData As Integer, ByRef cbo As System.Windows.Forms.ComboBox) As Short
        Dim i As Integer
        Dim Item As Compatibility.VB6.ListBoxItem

        FindMatch = 0
        For i = 0 To cbo.Items.Count - 1
            Item = cbo.Items(i)
            If Item.ItemData = TheItemData Then
                FindMatch = i
                Exit For
            End If
        Next i

    End Function

    ''' <summary>
    ''' Fills cbo with column 1 of each row as display text and column 0, converted to Integer, as
    ''' that item's data, so FindMatch can later locate a row by its key.
    ''' </summary>
    Public Sub LoadComboListFromTable(ByRef cbo As System.Windows.Forms.ComboBox, ByRef dt As DataTable)
        Dim Row1 As DataRow
        Dim i As Integer

        ' Clearing first makes the index returned by Add line up with the row order in dt.
        cbo.Items.Clear()

        For Each Row1 In dt.Rows
            i = cbo.Items.Add(IIf(IsDBNull(Row1.Item(1)), "", Row1.Item(1)))
            Compatibility.VB6.SetItemData(cbo, i, CInt(Row1.Item(0)))
        Next

    End Sub

    Public Function FileExists(ByRef strPath As String) As Boolean
        FileExists = System.IO.File.Exists(strPath)
    End Function

    Public Function FolderExists(ByVal Path As String) As Boolean
        If Path = "" Then
            FolderExists = False
        ElseIf Not System.IO.Directory.Exists(Trim(Path)) Then
            FolderExists = False
        Else
            FolderExists = True
        End If
    End Function

    Public Sub BrowseFolder(ByRef frm As Form)
    End Sub


    ''' <summary>
    ''' Maps a full English month name to 1 through 12; anything else, including abbreviations such
    ''' as "Jan", gives -1.
    ''' </summary>
    Public Function MonthNumber(ByVal MonthName As String) As Short
        Select Case MonthName
            Case "January"
                MonthNumber = 1
            Case "February"
                MonthNumber = 2
            Case "March"
                MonthNumber = 3
            Case "April"
                MonthNumber = 4
            Case "May"
                MonthNumber = 5
            Case "June"
                MonthNumber = 6
            Case "July"
                MonthNumber = 7
            Case "August"
                MonthNumber = 8
            Case "September"
                MonthNumber = 9
            Case "October"
                MonthNumber = 10
            Case "November"
                MonthNumber = 11
            Case "December"
                MonthNumber = 12
            Case Else
                MonthNumber = -1
        End Select
    End Function

    ''' <summary>
    ''' Maps a two-letter postal code, territories included, to its display name; an unlisted code
    ''' gives "".
    ''' </summary>
    Public Function StateName(ByRef StateCode As String) As String
        Select Case StateCode
            Case "AL"
                StateName = "Alabama"
            Case "AK"
                StateName = "Alaska"
            Case "AS"
                StateName = "American Samoa"
            Case "AZ"
                StateName = "Arizona"
            Case "AR"
                StateName = "Arkansas"
            Case "CA"
                StateName = "California"
            Case "CO"
                StateName = "Colorado"
            Case "CT"
                StateName = "Connecticut"
            Case "DE"
                StateName = "Delaware"
            Case "DC"
                StateName = "Dist.of Col."
            Case "FM"
                StateName = "Fed Sts Micronesia1"
            Case "FL"
                StateName = "Florida"
            Case "GA"
                StateName = "Georgia"
            Case "GU"
                StateName = "Guam"
            Case "HI"
                StateName = "Hawaii"
            Case "ID"
                StateName = "Idaho"
            Case "IL"
                StateName = "Illinois"
            Case "IN"
                StateName = "Indiana"
            Case "IA"
                StateName = "Iowa"
            Case "KS"
                StateName = "Kansas"
            Case "KY"
                StateName = "Kentucky"
            Case "LA"
                StateName = "Louisiana"
            Case "ME"
                StateName = "Maine"
            Case "MH"
                StateName = "Marshall Islands"
            Case "MD"
                StateName = "Maryland"
            Case "MA"
                StateName = "Massachusetts"
            Case "MI"
                StateName = "Michigan"
            Case "MN"
                StateName = "Minnesota"
            Case "MS"
                StateName = "Mississippi"
            Case "MO"
                StateName = "Missouri"
            Case "MT"
                StateName = "Montana"
            Case "NE"
                StateName = "Nebraska"
            Case "NV"
                StateName = "Nevada"
            Case "NH"
                StateName = "New Hampshire"
            Case "NJ"
                StateName = "New Jersey"
            Case "NM"
                StateName = "New Mexico"
            Case "NY"
                StateName = "New York"
            Case "NC"
                StateName = "North Carolina"
            Case "ND"
                StateName = "North Dakota"
            Case "OH"
                StateName = "Ohio"
            Case "OK"
                StateName = "Oklahoma"
            Case "OR"
                StateName = "Oregon"
            Case "PA"
                StateName = "Pennsylvania"
            Case "PR"
                StateName = "Puerto Rico"
            Case "RI"
                StateName = "Rhode Island"
            Case "SC"
                StateName = "South Carolina"
            Case "SD"
                StateName = "South Dakota"
            Case "TX"
                StateName = "Texas"
            Case "TN"
                StateName = "Tennessee"
            Case "UT"
                StateName = "Utah"
            Case "VT"
                StateName = "Vermont"
            Case "VA"
                StateName = "Virginia"
            Case "VI"
                StateName = "Virgin Islands"
            Case "WA"
                StateName = "Washington"
            Case "WV"
                StateName = "West Virginia"
            Case "WI"
                StateName = "Wisconsin"
            Case "WY"
                StateName = "Wyoming"
            Case Else
                StateName = ""
        End Select
    End Function

    Public Sub Pause(ByVal Seconds As Integer)
        Dim StartTime As Integer
        StartTime = Seconds
        ' Timer counts seconds since midnight; CInt rounds the start to a whole second, so the
        ' actual wait can differ from Seconds by up to about half a second.
        StartTime = CInt(DateAndTime.Timer)
        Do Until DateAndTime.Timer >= StartTime + Seconds
            ' DoEvents keeps the form responsive during the wait, which also means other event
            ' handlers can run before Pause returns.
            Application.DoEvents()
        Loop
    End Sub

    Public Sub GetVolumeLabel(ByVal DriveLetter As String)
    End Sub


    Public Sub SyncronizeDriveDirectoryFiles()

    End Sub

    Public Function GetFreeDiskSpace(ByRef destination As String, ByRef FreeDiskSpace As Integer) As Boolean
        Dim SectorsPerCluster As Integer
        Dim BytesPerSector As Integer
        Dim FreeClusters As Integer
        Dim TotalClusters As Integer
        Dim TotalFreeBytes As Double
        Dim tmpFreeDiskSpace As Double

        On Error GoTo errHnd

        ' destination is ByRef, so the caller's variable is overwritten with this drive as well.
        destination = "c:/"  '** temorary patch.
        GetDiskFreeSpace(destination, SectorsPerCluster, BytesPerSector, FreeClusters, TotalClusters)

        tmpFreeDiskSpace = (SectorsPerCluster * BytesPerSector)
        ' Free bytes are clusters times sectors per cluster times bytes per sector; 500,000
        ' clusters of 8 sectors of 512 bytes is 2,048,000,000, which the cap below turns into
        ' 1,000,000,000.
        tmpFreeDiskSpace = FreeClusters * tmpFreeDiskSpace


        '** An integer can only store up to 2147 MB,
        '   therefore...

        If tmpFreeDiskSpace > 1000000000 Then
            FreeDiskSpace = 1000000000
        Else
            FreeDiskSpace = tmpFreeDiskSpace
        End If
        ' True only when some free space was reported.
        GetFreeDiskSpace = (FreeDiskSpace > 0)
        Exit Function

' Any error shows its message and returns False, leaving FreeDiskSpace at whatever value it
' already held.
errHnd:
        GetFreeDiskSpace = False
        MsgBox(Err.Description)

    End Function

    Public Function PlayWav(ByVal WavFile As String) As Integer
    End Function

    ''' <summary>
    ''' Rewrites dt in place from InFormat to OutFormat; the result is False only for layout pairs
    ''' not handled below, not for input that fails to parse, which yields "Invalid" or "" in dt.
    ''' </summary>
    Public Function ConvertDateFormat(ByRef dt As Object, ByVal InFormat As String, ByVal OutFormat As String) As Boolean
        Dim bAns As Boolean

        bAns = True
        ' dt is trimmed even when the pair is then rejected, so a False result still changes the
        ' caller's value.
        dt = Trim(dt)

        Select Case InFormat
            Case "MMDDYY"
                Select Case OutFormat
                    Case "MMDDYYYY"
                        bAns = False
                    Case "MM/DD/YY"
                        ' The slash helper selects the year width by the length of dt, so an input
                        ' of 6 or 8 characters works for both source layouts.
                        dt = ConvertDateFormatAUX2(dt, 2)
                    Case "MM/DD/YYYY"
                        dt = ConvertDateFormatAUX2(dt, 4)
                    Case Else
                        bAns = False
                End Select
            Case "MMDDYYYY"
                Select Case OutFormat
                    Case "MMDDYY"
                        bAns = False
                    Case "MM/DD/YY"
                        dt = ConvertDateFormatAUX2(dt, 2)
                    Case "MM/DD/YYYY"
                        dt = ConvertDateFormatAUX2(dt, 4)
                    Case Else
                        bAns = False
                End Select
            Case "MM/DD/YY"
                Select Case OutFormat
                    Case "MMDDYY"
                        dt = ConvertDateFormatAUX1(dt, 2)
                    Case "MMDDYYYY"
                        dt = ConvertDateFormatAUX1(dt, 4)
                    Case "MM/DD/YY"
                        ' Round-tripping normalizes the date, so "3/7/24" goes to "030724" and
                        ' then to "03/07/24".
                        dt = ConvertDateFormatAUX2(ConvertDateFormatAUX1(dt, 2), 2)
                    Case "MM/DD/YYYY"
                        dt = ConvertDateFormatAUX3(dt)
                    Case Else
                        bAns = False
                End Select
            Case "MM/DD/YYYY"
                Select Case OutFormat
                    Case "MMDDYY"
                        dt = ConvertDateFormatAUX1(dt, 2)
                    Case "MMDDYYYY"
                        dt = ConvertDateFormatAUX1(dt, 4)
                    Case "MM/DD/YYYY"
                        dt = ConvertDateFormatAUX3(dt)
                    Case "MM/DD/YY"
                        ' This pair is rejected rather than cutting a four-digit year down to two.
                        bAns = False
                    Case Else
                        bAns = False
                End Select
            Case Else
                bAns = False
        End Select
        Return bAns
    End Function

    Private Function ConvertDateFormatAUX1(ByVal dt As String, ByVal NumYearDigits As Byte) As Object
        Dim d As String, m As String, y As String
        Dim i As Integer, j As Integer

        dt = Trim(dt)
        i = InStr(dt, "/")
        ' Searching from i + 1 finds the second slash, so both separators must be present.
        j = InStr(i + 1, dt, "/")

        If (i = 0) Or (j = 0) Then
            ConvertDateFormatAUX1 = "Invalid"
            Exit Function
        End If

        m = Left(dt, i - 1)
        d = Left(dt, j - 1)
        d = Right(d, Len(d) - i)
        ' For "3/7/24" this gives m "3", d "7", y "24", so the result is "030724", or "03072024"
        ' with four digits. A four-digit year keeps its century.
        y = Right(dt, Len(dt) - j)

        If NumYearDigits = 2 Then
            ConvertDateFormatAUX1 = PadL(m, "0", 2) + PadL(d, "0", 2) + PadL(Right(y, 2), "0", 2)
        Else
            ' A two-digit year is placed in the 2000s, so "24" becomes "2024".
            If Len(y) < 4 Then y = "20" + Right(y, 2)
            ConvertDateFormatAUX1 = PadL(m, "0", 2) + PadL(d, "0", 2) + PadL(y, "0", 4)
        End If

    End Function

    ''' <summary>
    ''' Inserts slashes at fixed positions: a 6-character value is read as MMDDYY and an 8-character
    ''' one as MMDDYYYY, and any other length gives "".
    ''' </summary>
    Private Function ConvertDateFormatAUX2(ByVal dt As String, ByVal NumYearDigits As Byte) As String
        Dim TmpDate As String

        TmpDate = ""

        Select Case Len(dt)
            Case 6
                If NumYearDigits = 2 Then
                    TmpDate = Left(dt, 2) + "/" + Right(Left(dt, 4), 2) + "/" + Right(dt, 2)
                ElseIf NumYearDigits = 4 Then
                    ' A two-digit source year is prefixed with "20", so "030724" becomes
                    ' "03/07/2024".
                    TmpDate = Left(dt, 2) + "/" + Right(Left(dt, 4), 2) + "/20" + Right(dt, 2)
                End If
            Case 8
                If NumYearDigits = 2 Then
                    TmpDate = Left(dt, 2) + "/" + Right(Left(dt, 4), 2) + "/" + Right(dt, 2)
                ElseIf NumYearDigits = 4 Then
                    ' "03072024" keeps its four-digit year here and gives "03/07/2024"; the
                    ' two-digit branch above keeps only "24".
                    TmpDate = Left(dt, 2) + "/" + Right(Left(dt, 4), 2) + "/" + Right(dt, 4)
                End If
            Case Else
                TmpDate = ""
        End Select

        Return TmpDate

    End Function

    ''' <summary>
    ''' Splits on the two slashes and zero-pads month and day to two digits, so "7/4/2024" becomes
    ''' "07/04/2024".
    ''' </summary>
    Private Function ConvertDateFormatAUX3(ByVal dt As String) As Object
        Dim m As String, d As String, y As String

        m = CharsLeftOfValue(dt, "/")
        d = CharsLeftOfValue(CharsRightOfValue(dt, "/"), "/")
        y = CharsRightOfValue(CharsRightOfValue(dt, "/"), "/")

        m = PadL(Trim(m), "0", 2)
        d = PadL(Trim(d), "0", 2)
        ' Padding with "20" adds the century to a two-digit year in one pass: "24" becomes "2024".
        y = PadL(Trim(y), "20", 4)

        dt = m + "/" + d + "/" + y

        Return dt

    End Function

    ''' <summary>
    ''' A blank or all-space value counts as valid; anything else must pass IsDate.
    ''' </summary>
    Public Function IsADate(ByVal dt As Object) As Boolean
        Dim bAns As Boolean

        If Trim(dt) <> "" Then
            If IsDate(dt) Then
                bAns = True
            Else
                bAns = False
            End If
        Else  '-- Empty date acccepted
            bAns = True
        End If

        Return bAns

    End Function

    Public Function DateIsValid(ByVal dt As String) As Boolean
        Dim TmpDate As Date

        If IsDate(dt) Then
            TmpDate = CDate(dt)
            DateIsValid = True
            If Len(dt) > 1 Then
                ' Val reads leading digits only, so "3/7/24" yields 3; this also rejects strings
                ' that IsDate accepts with a day or year first, such as "13/01/24" under a
                ' day-first culture.
                If Val(Left(dt, 2)) <= 12 And Val(Left(dt, 2)) >= 1 Then
                    DateIsValid = True
                Else
                    DateIsValid = False
                End If
            End If
        Else
            DateIsValid = False
        End If

    End Function

    ''' <summary>
    ''' Recursive product, so 4 gives 4 * 3 * 2 * 1 = 24; any n below 1 returns -1, and results
    ''' beyond the Double range become infinity.
    ''' </summary>
    Public Function Factorial(ByVal n As Integer) As Double

        If n < 1 Then
            Factorial = -1
        ElseIf n = 1 Then
            Factorial = 1
        Else
            Factorial = n * Factorial(n - 1)
        End If

    End Function

    '** True Vector

    Public Function Distance(ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single)
        ' Euclidean distance rounded to two decimals, so (0,0) to (3,4) gives 5; with no declared
        ' return type the result is an Object.
        Distance = System.Math.Round(System.Math.Sqrt((X2 - X1) ^ 2 + (Y2 - Y1) ^ 2), 2)
    End Function

    Public Sub ShellDoc(ByRef strFile As String)
    End Sub

    ''' <summary>
    ''' Expects a masked "MM/DD/YYYY" value; the untouched mask is returned as is, and a year with
    ''' only two digits typed gets "20" in front, so "03/07/24__" becomes "03/07/2024".
    ''' </summary>
    Public Function AdjustDateYear(ByVal TheDate As String) As String
        Dim ymd As String
        Dim TmpYear As String, y1 As String, y2 As String

        If TheDate = "__/__/____" Then
            AdjustDateYear = TheDate
        Else
            ymd = Left(TheDate, 6)
            TmpYear = Right(TheDate, 4)
            y1 = Left(TmpYear, 2)
            y2 = Right(TmpYear, 2)
            If Not IsNumeric(y2) Then
                AdjustDateYear = ymd & "20" & y1
            Else
                AdjustDateYear = TheDate
            End If
        End If

    End Function

    ''' <summary>
    ''' Pairs display text with an integer key; ToString returns Text, so a ComboBox or ListBox
    ''' holding these objects shows only the text.
    ''' </summary>
    Public Class TextIntegerPair

        Public Text As String
        Public Value As Integer

        Public Sub New()

        End Sub

        Public Sub New(ByVal pText As String, ByVal pValue As Integer)

            Text = pText
            Value = pValue

        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function

    End Class

    ''' <summary>
    ''' Same pattern as TextIntegerPair, with a value of any type.
    ''' </summary>
    Public Class TextValuePair

        Public Text As String
        Public Value As Object

        Public Sub New()

        End Sub

        Public Sub New(ByVal pText As String, ByVal pValue As Object)

            Text = pText
            Value = pValue

        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function

    End Class

    ''' <summary>
    ''' Reads the user's Desktop path from the registry with the ANSI API and returns "" if the key
    ''' cannot be opened, the query fails or the value is not a plain string.
    ''' </summary>
    Public Function sGetDesktop() As String
        'To retrieve the value of the Desktop folder under current user, use the following code.
        'HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders. "Desktop" = "C:\Documents and Settings\UserName\Desktop"

        Const KEY_QUERY_VALUE = &H1
        Const SECTION_KEY1 As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders"
        Const SECTION_KEY2 As String = "Desktop"
        Const ERROR_SUCCESS As Integer = 0

        Dim hKey As Integer
        Dim KeyType As Integer
        Dim DataSize As Integer
        Dim Ret As Integer
        Dim Data As String

        Dim KeyVal As New VB6.FixedLengthString(256)

        sGetDesktop = ""

        Ret = RegOpenKeyExA(HKEY_CURRENT_USER, SECTION_KEY1, 0, KEY_QUERY_VALUE, hKey)

        If Ret = ERROR_SUCCESS Then
            ' DataSize tells the query how much room the buffer has, so it must not exceed the 256
            ' characters allocated above.
            DataSize = 256

            Ret = RegQueryValueExA(hKey, SECTION_KEY2, 0, KeyType, KeyVal.Value, DataSize)

            If Ret = ERROR_SUCCESS AndAlso KeyType = REG_SZ Then
                ' The fixed-length buffer is padded past the returned text, so only the part
                ' before the first null character is kept.
                Data = Left(KeyVal.Value, InStr(KeyVal.Value, vbNullChar) - 1)
                sGetDesktop = Data
            End If
            ' The key is closed only on the branch where it was opened.
            Ret = RegCloseKey(hKey)
        End If

    End Function

End Module
