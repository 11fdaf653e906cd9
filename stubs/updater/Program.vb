' Stand-in for the updater program. frmMain_Load starts it with "/checknow -minuseractions" while
' the CheckForUpdates setting is on. There is no update source here, so it says so and ends.
Module Program
    Sub Main(ByVal args As String())
        Console.WriteLine("updater: asked to check for updates (" & String.Join(" ", args) & ")")
        Console.WriteLine("updater: there is no update source here; nothing to do.")
    End Sub
End Module
