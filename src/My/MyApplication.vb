' Reads program settings from a setup file next to the executable, builds connection strings for
' the data and language databases, loads the current language's strings, and sets the DevExpress
' grid, print-preview and editor localizers to match it. The steps run in a fixed order: setup
' file check, settings read, connection strings built, language loaded, localizers chosen. Values
' are kept in shared fields such as connString, connStringLang, defLang and lang for the rest of
' the program. Any fatal problem shows a message box and ends the process.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            ' With this in place, a failing step is skipped and startup carries on with whatever
            ' values were already set.
            On Error Resume Next

            ' Make sure the setup file is installed
            '
            Dim setupFileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath & "\Connection.stp")

            ' The program stops at once if the file is missing, before any setting is read.
            If Not setupFileInfo.Exists Then
                MsgBox("There is a problem with the installation of the RennonoMatcher installation. Required file(s) may be deleted. RennonoMatcher will be closed...", MsgBoxStyle.Critical, "RennonoMatcher")
                End
            End If

            ' Read the setup values
            '
            Dim setupFileName As String = My.Application.Info.DirectoryPath & "\Connection.stp"
            Dim lineText As Object

            ' Code page 1254 is used to decode the file's text.
            Using reader As New System.IO.StreamReader(setupFileName, System.Text.Encoding.GetEncoding(1254))
                Dim lineIndex As Object

                lineIndex = -1

                ' Lines are counted from zero, and only indices 1, 3, 5, 7 and 9 are read as
                ' values, so the lines between them can hold labels. For example, the sixth line
                ' (index 5) names the logo file.
                Do While Not reader.Peek() < 0
                    lineIndex = lineIndex + 1
                    lineText = reader.ReadLine()

                    If lineIndex = 1 Then
                        connProvider = Trim(lineText)
                    ElseIf lineIndex = 3 Then
                        connProviderType = Trim(lineText)
                    ElseIf lineIndex = 5 Then
                        If Len(Trim(lineText)) > 0 Then
                            ' A relative name is joined to the program folder. An empty line
                            ' leaves strLogoFile empty.
                            strLogoFile = System.IO.Path.Combine(My.Application.Info.DirectoryPath, Trim(lineText))
                        Else
                            strLogoFile = ""
                        End If
                    ElseIf lineIndex = 7 Then
                        ' If CInt fails on non-numeric text, the error is passed over and
                        ' rcpPercentDigit keeps its previous value.
                        rcpPercentDigit = CInt(lineText)
                    ElseIf lineIndex = 9 Then
                        rcpPrepDigit = CInt(lineText)
                    End If
                Loop

                reader.Close()
            End Using

            ' Build the connection strings
            '
            connString = "Provider=" & connProvider & ";Data Source=" & My.Application.Info.DirectoryPath & "\Rennono.mdb;" & connProviderType & ":Database Password=YOUR_DATA_DB_PASSWORD"
            ' Both strings use the same provider settings and differ only in the database file.
            connStringLang = "Provider=" & connProvider & ";Data Source=" & My.Application.Info.DirectoryPath & "\RennonoLang.mdb;" & connProviderType & ":Database Password=YOUR_LANG_DB_PASSWORD"

            ' Load the language
            '
            defLang = GetLanguage()

            ' A language of zero is treated as no language, and the program closes.
            If defLang = 0 Then
                MsgBox("Language error. Software will be closed !", MsgBoxStyle.Exclamation, "Error")
                End
            Else
                langCount = GetMaxLangStrID()

                If langCount = 0 Then
                    MsgBox("Language error. Software will be closed !", MsgBoxStyle.Exclamation, "Error")
                    End
                End If

                ' The lang array gets indices 0 to langCount, so every string ID up to langCount
                ' fits.
                ReDim lang(langCount)

                If Not LoadLanguage(defLang) Then
                    MsgBox("Language error. Software will be closed !", MsgBoxStyle.Exclamation, "Error")
                    End
                End If
            End If

            ' Localize the DevExpress controls
            '
            If defLang = 1 Then
                ' Language 1 gets the custom localizers from mdDevExpress. Every other language
                ' uses the library's default texts.
                DevExpress.XtraGrid.Localization.GridLocalizer.Active = New mdDevExpress.MyGridLocalizer()
                DevExpress.XtraPrinting.Localization.PreviewLocalizer.Active = New mdDevExpress.MyPrintLocalizer()
                DevExpress.XtraEditors.Controls.Localizer.Active = New mdDevExpress.MyEditorLocalizer()
            Else
                DevExpress.XtraGrid.Localization.GridLocalizer.Active = DevExpress.XtraGrid.Localization.GridLocalizer.CreateDefaultLocalizer()
                DevExpress.XtraPrinting.Localization.PreviewLocalizer.Active = DevExpress.XtraPrinting.Localization.PreviewLocalizer.CreateDefaultLocalizer()
                DevExpress.XtraEditors.Controls.Localizer.Active = DevExpress.XtraEditors.Controls.Localizer.CreateDefaultLocalizer()
            End If

        End Sub

    End Class

End Namespace
