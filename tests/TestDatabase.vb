''' <summary>
''' Makes a fresh copy of a shipped database from its SQL text in src/ with sqlite3, and points
''' the program's connection strings at it, as the start-up does with the program folder.
''' </summary>
Public Module TestDatabase

    Public Function MakeCopy(ByVal name As String) As String
        Dim sqlFile As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", name & ".sql"))
        Dim dbFile As String = Path.Combine(Path.GetTempPath(), name & "-" & Guid.NewGuid().ToString("N") & ".mdb")
        Dim info As New Diagnostics.ProcessStartInfo("sqlite3", """" & dbFile & """ "".read '" & sqlFile & "'""")
        info.UseShellExecute = False
        Using p As Diagnostics.Process = Diagnostics.Process.Start(info)
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("sqlite3 failed on " & sqlFile)
        End Using
        Return dbFile
    End Function

    ''' <summary>Points connString at a new copy of Rennono.mdb.</summary>
    Public Sub UseDataCopy()
        connString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & MakeCopy("Rennono") & ";Jet OLEDB:Database Password=x"
    End Sub

    ''' <summary>Points connStringLang at a new copy of RennonoLang.mdb.</summary>
    Public Sub UseLanguageCopy()
        connStringLang = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & MakeCopy("RennonoLang") & ";Jet OLEDB:Database Password=x"
    End Sub

End Module
