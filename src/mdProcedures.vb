' Reads and writes the tables of a paint recipe database over OleDb and feeds the results into
' DataTables and DevExpress image combo boxes. The tables are bases, series, color series, paints
' and recipes with their detail lines, and registry, print-header, decimal-entry and language
' helpers sit alongside. Every database routine builds its own connection from connString, or
' connStringLang for the language tables, runs one statement and closes the connection in Finally,
' so no connection is shared between calls. Keys come from the code rather than the database: each
' LoadNew…ID returns MAX+1, the matching Insert routine takes that ID as an argument, and the
' Is…Saved and Is…Used functions report duplicate names and remaining references. Most failures
' show a message box and set the shared cmError flag, which nothing here clears.
Imports System.Data.OleDb
Module mdProcedures

#Region "Bases"
    ''' <summary>
    ''' Refills the given table with every base sorted by name, writing by column position: 0 RecID,
    ''' 1 BaseID, 2 trimmed BaseName. The table's first three columns must accept those values. The
    ''' connection is opened and the query run before the Try, so a failure there reaches the caller
    ''' and leaves the table as it was. A failure while reading shows a message, keeps the rows
    ''' added so far and does not set cmError.
    ''' </summary>
    Public Sub LoadBasesToGrid(ByVal dsCurrent As DataTable)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NewRow As System.Data.DataRow

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Bases ORDER BY BaseName"

        Cn.Open()
        Dr = Cm.ExecuteReader()

        ' Populate the dataset.
        dsCurrent.Rows.Clear()
        ' BeginLoadData suspends notifications, index upkeep and constraints while rows are added.
        ' The matching EndLoadData sits in Finally, so the table is switched back even when
        ' reading fails part way.
        dsCurrent.BeginLoadData()

        Try
            Do While (Dr.Read())
                NewRow = dsCurrent.NewRow
                NewRow(0) = Dr("RecID")
                NewRow(1) = Dr("BaseID")
                ' Names are trimmed, so trailing spaces stored in the column do not reach the
                ' grid.
                NewRow(2) = Trim(Dr("BaseName"))
                dsCurrent.Rows.Add(NewRow)
            Loop
        Catch Excep As System.Exception
            MsgBox("[LoadBasesToGrid] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
            dsCurrent.EndLoadData()
        End Try

    End Sub
    ''' <summary>
    ''' Returns the BaseID of another base that already has strName, or 0 when none does. The row
    ''' whose BaseID equals strID is excluded, so a record may keep its own name. Example: with
    ''' "White" stored under BaseID 3, passing strID 3 gives 0 and passing strID 5 gives 3. With
    ''' several matches, the last row read wins.
    ''' </summary>
    Public Function IsBaseNameSaved(ByVal strName As String, ByVal strID As Long) As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NameID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        ' OleDb binds ? markers by position, not by name, so "@BaseName" is only a label. The ID
        ' is a Long, so CStr puts plain digits into the SQL text.
        Cm.CommandText = "SELECT * FROM Bases WHERE BaseName=? AND BaseID<>" & CStr(strID)
        Cm.Parameters.AddWithValue("@BaseName", If(strName, ""))

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                NameID = Dr("BaseID")
            Loop
        Catch Excep As System.Exception
            ' cmError is a flag visible outside this routine. Every failure path that sets it only
            ' sets it to True and no routine in this module resets it, so a caller must clear it
            ' before the calls it wants to check.
            cmError = True
            MsgBox("[IsBaseNameSaved] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        ' After a read error, NameID still holds the last ID found, or 0.
        IsBaseNameSaved = NameID

    End Function
    ''' <summary>
    ''' Renames the base whose BaseID is strID; when no row has that ID nothing changes and no error
    ''' is raised. Here Open sits inside the Try, so a connection failure is reported through the
    ''' message and cmError instead of reaching the caller.
    ''' </summary>
    Public Sub UpdateBaseName(ByVal strID As Long, ByVal strName As String)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "UPDATE Bases SET BaseName=? WHERE BaseID=" & CStr(strID)
        Cm.Parameters.AddWithValue("@BaseName", If(strName, ""))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[UpdateBaseName] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Computes the next BaseID as the current maximum plus one. MAX over an empty table yields one
    ''' row holding NULL, which becomes 1. Example: BaseIDs 2, 5 and 7 give 8. Nothing is written;
    ''' InsertBase receives the value as its ID argument.
    ''' </summary>
    Public Function LoadNewBaseID() As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim LastID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT MAX(BaseID) AS NewID FROM Bases"

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("NewID") Is System.DBNull.Value) Then
                    ' The reader returns an Object, so the +1 is late-bound arithmetic before the
                    ' result is stored in the Long.
                    LastID = Dr("NewID") + 1
                Else
                    LastID = 1
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[LoadNewBaseID] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        LoadNewBaseID = LastID

    End Function
    ''' <summary>
    ''' Adds a base with the caller-supplied BaseID, for which LoadNewBaseID gives MAX+1, and the
    ''' given name. RecID is not part of this statement.
    ''' </summary>
    Public Sub InsertBase(ByVal strID As Long, ByVal strName As String)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "INSERT INTO Bases(BaseID, BaseName) VALUES (" & CStr(strID) & ", ?)"
        Cm.Parameters.AddWithValue("@BaseName", If(strName, ""))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[InsertBase] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' The statement touches only Bases. Recipes that use the base are reported by IsBaseNameUsed,
    ''' and series rows keep their BaseID after the base is gone.
    ''' </summary>
    Public Sub DeleteBase(ByVal strID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "DELETE FROM Bases WHERE BaseID=" & CStr(strID)

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[DeleteBase] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when at least one Recipes row has this BaseID. Series that point at the base
    ''' are not counted. False is returned for a zero count, for a NULL count and when reading
    ''' fails.
    ''' </summary>
    Public Function IsBaseNameUsed(ByVal strID As Long) As Boolean

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim RecCount As Boolean = False

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        ' COUNT always yields exactly one row, so the loop body runs once and the DBNull branch
        ' guards only that single value.
        Cm.CommandText = "SELECT COUNT(RecID) AS RecCount FROM Recipes WHERE BaseID=" & CStr(strID)

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("RecCount") Is System.DBNull.Value) Then
                    If Dr("RecCount") > 0 Then
                        RecCount = True
                    Else
                        RecCount = False
                    End If
                Else
                    RecCount = False
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[IsBaseNameUsed] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        IsBaseNameUsed = RecCount

    End Function
    ''' <summary>
    ''' Handler for a printing link's marginal-header event that draws the image file named by
    ''' strLogoFile in the top margin. When strLogoFile is empty or blank, nothing is drawn. The
    ''' file is opened once only to read its pixel size and is disposed at once; it is then opened
    ''' again for the brick, which keeps that second image.
    ''' </summary>
    Public Sub composLink_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim ImageToPrint As Image
        Dim LogoImage As DevExpress.XtraPrinting.ImageBrick

        Dim logoHeight As Single
        Dim logoWidth As Single
        ' The logo height is fixed at 36 units; only the width depends on the file.
        logoHeight = 36
        Dim imgHeight As Integer
        Dim imgWidth As Integer

        If Len(Trim(strLogoFile)) = 0 Then Exit Sub
        ImageToPrint = Image.FromFile(strLogoFile)
        imgHeight = ImageToPrint.Height
        imgWidth = ImageToPrint.Width
        ImageToPrint.Dispose()

        ' The width keeps the file's aspect ratio. Example: a 400 × 100 pixel image gives 400 /
        ' 100 × 36 = 144, so the brick is 144 × 36. "/" on two Integers yields a Double in this
        ' language.
        logoWidth = imgWidth / imgHeight * logoHeight

        ' Specify image appearance settings.
        LogoImage = New DevExpress.XtraPrinting.ImageBrick(DevExpress.XtraPrinting.BorderSide.None, 0, Color.Transparent, Color.Transparent)

        ' X is fixed at 3. Y is the top margin minus the default minimum top margin minus 40,
        ' halved, then scaled by 0.96. Example: a top margin of 100 and a minimum of 20 give (100
        ' − 20 − 40) / 2 = 20, and 20 × 0.96 = 19.2. A margin below the minimum plus 40 gives a
        ' negative Y.
        LogoImage.Rect = New RectangleF(3, 0.96 * ((e.Graph.PrintingSystem.PageMargins.Top - DevExpress.XtraPrinting.XtraPageSettingsBase.DefaultMinMargins.Top - 40) / 2), logoWidth, logoHeight)
        LogoImage.Image = Image.FromFile(strLogoFile)
        ' StretchImage fills the computed rectangle, and since the rectangle already has the
        ' file's proportions, the picture is not distorted.
        LogoImage.SizeMode = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        e.Graph.DrawBrick(LogoImage)
    End Sub
#End Region

#Region "Series"
    ''' <summary>
    ''' Refills the table with every series sorted by name, joined to its base. The LEFT JOIN keeps
    ''' series whose BaseID has no Bases row. Columns by position: 0 RecID, 1 SeriID, 2 SeriName, 3
    ''' BaseName, 4 BaseID. The name comes before the ID, the reverse of the SELECT order.
    ''' </summary>
    Public Sub LoadSeriesToGrid(ByVal dsCurrent As DataTable)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NewRow As System.Data.DataRow

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT Series.RecID, Series.SeriID, Series.SeriName, Bases.BaseID, Bases.BaseName FROM Series LEFT JOIN Bases ON Series.BaseID = Bases.BaseID ORDER BY Series.SeriName"

        Cn.Open()
        Dr = Cm.ExecuteReader()

        ' Populate the dataset.
        dsCurrent.Rows.Clear()
        dsCurrent.BeginLoadData()

        Try
            Do While (Dr.Read())
                NewRow = dsCurrent.NewRow
                NewRow(0) = Dr("RecID")
                NewRow(1) = Dr("SeriID")
                NewRow(2) = Trim(Dr("SeriName"))
                ' A series whose base was deleted shows an empty base name and base ID 0.
                If Not (Dr("BaseName") Is System.DBNull.Value) Then
                    NewRow(3) = Trim(Dr("BaseName"))
                Else
                    NewRow(3) = ""
                End If
                If Not (Dr("BaseID") Is System.DBNull.Value) Then
                    NewRow(4) = Dr("BaseID")
                Else
                    NewRow(4) = 0
                End If
                dsCurrent.Rows.Add(NewRow)
            Loop
        Catch Excep As System.Exception
            MsgBox("[LoadSeriesToGrid] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
            dsCurrent.EndLoadData()
        End Try

    End Sub
    ''' <summary>
    ''' Returns the SeriID of another series named strName, excluding SeriID strID itself, or 0. The
    ''' check runs across all series regardless of their base, so the same name under two different
    ''' bases counts as a duplicate.
    ''' </summary>
    Public Function IsSerieNameSaved(ByVal strName As String, ByVal strID As Long) As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NameID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Series WHERE SeriName=? AND SeriID<>" & CStr(strID)
        Cm.Parameters.AddWithValue("@SeriName", If(strName, ""))

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                NameID = Dr("SeriID")
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[IsSerieNameSaved] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        IsSerieNameSaved = NameID

    End Function
    ''' <summary>
    ''' Renames the series and links it to base strRelBaseID in one statement. The base ID is
    ''' written as given and is not checked against Bases.
    ''' </summary>
    Public Sub UpdateSerieName(ByVal strID As Long, ByVal strName As String, ByVal strRelBaseID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "UPDATE Series SET SeriName=?, BaseID=" & CStr(strRelBaseID) & " WHERE SeriID=" & CStr(strID)
        Cm.Parameters.AddWithValue("@SeriName", If(strName, ""))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[UpdateSerieName] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Next SeriID as MAX+1, or 1 for an empty table; InsertSerie takes the result as its ID.
    ''' </summary>
    Public Function LoadNewSerieID() As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim LastID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT MAX(SeriID) AS NewID FROM Series"

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("NewID") Is System.DBNull.Value) Then
                    LastID = Dr("NewID") + 1
                Else
                    LastID = 1
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[LoadNewSerieID] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        LoadNewSerieID = LastID

    End Function
    ''' <summary>
    ''' Adds a series with the supplied SeriID linked to base strRelBaseID. The name placeholder
    ''' sits between two literal numbers, and since it is the only ?, the single parameter lines up
    ''' with it.
    ''' </summary>
    Public Sub InsertSerie(ByVal strID As Long, ByVal strName As String, ByVal strRelBaseID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "INSERT INTO Series(SeriID, SeriName, BaseID) VALUES (" & CStr(strID) & ", ?, " & CStr(strRelBaseID) & ")"
        Cm.Parameters.AddWithValue("@SeriName", If(strName, ""))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[InsertSerie] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' True when any recipe refers to this SeriID, using the same single-row COUNT as
    ''' IsBaseNameUsed; False for zero, NULL or a read error.
    ''' </summary>
    Public Function IsSerieNameUsed(ByVal strID As Long) As Boolean

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim RecCount As Boolean = False

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT COUNT(RecID) AS RecCount FROM Recipes WHERE SeriID=" & CStr(strID)

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("RecCount") Is System.DBNull.Value) Then
                    If Dr("RecCount") > 0 Then
                        RecCount = True
                    Else
                        RecCount = False
                    End If
                Else
                    RecCount = False
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[IsSerieNameUsed] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        IsSerieNameUsed = RecCount

    End Function
    ''' <summary>
    ''' Removes only the Series row. Recipes that pointed at it remain, and LoadRecipesToGrid shows
    ''' their series name as an empty string through its LEFT JOIN.
    ''' </summary>
    Public Sub DeleteSerie(ByVal strID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "DELETE FROM Series WHERE SeriID=" & CStr(strID)

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[DeleteSerie] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
#End Region

#Region "ColorSeries"
    ''' <summary>
    ''' Refills the table with every color series sorted by name: 0 RecID, 1 ColSeriID, 2 trimmed
    ''' ColSeriName. These are the records that the recipe routines receive as strGroupID and that
    ''' fill cmbGroup.
    ''' </summary>
    Public Sub LoadColorSeriesToGrid(ByVal dsCurrent As DataTable)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NewRow As System.Data.DataRow

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM ColorSeries ORDER BY ColSeriName"

        Cn.Open()
        Dr = Cm.ExecuteReader()

        ' Populate the dataset.
        dsCurrent.Rows.Clear()
        dsCurrent.BeginLoadData()

        Try
            Do While (Dr.Read())
                NewRow = dsCurrent.NewRow
                NewRow(0) = Dr("RecID")
                NewRow(1) = Dr("ColSeriID")
                NewRow(2) = Trim(Dr("ColSeriName"))
                dsCurrent.Rows.Add(NewRow)
            Loop
        Catch Excep As System.Exception
            MsgBox("[LoadColorSeriesToGrid] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
            dsCurrent.EndLoadData()
        End Try

    End Sub
    ''' <summary>
    ''' Returns the ColSeriID of another color series named strName, excluding strID itself, or 0;
    ''' with several matches the last one read wins.
    ''' </summary>
    Public Function IsColorSerieNameSaved(ByVal strName As String, ByVal strID As Long) As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NameID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM ColorSeries WHERE ColSeriName=? AND ColSeriID<>" & CStr(strID)
        Cm.Parameters.AddWithValue("@ColSeriName", If(strName, ""))

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                NameID = Dr("ColSeriID")
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[IsColorSerieNameSaved] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        IsColorSerieNameSaved = NameID

    End Function
    ''' <summary>
    ''' Renames the color series with ColSeriID strID; when no row matches, nothing changes and no
    ''' error is raised.
    ''' </summary>
    Public Sub UpdateColorSerieName(ByVal strID As Long, ByVal strName As String)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "UPDATE ColorSeries SET ColSeriName=? WHERE ColSeriID=" & CStr(strID)
        Cm.Parameters.AddWithValue("@ColSeriName", If(strName, ""))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[UpdateColorSerieName] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Next ColSeriID as MAX+1, or 1 for an empty table.
    ''' </summary>
    Public Function LoadNewColorSerieID() As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim LastID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT MAX(ColSeriID) AS NewID FROM ColorSeries"

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("NewID") Is System.DBNull.Value) Then
                    LastID = Dr("NewID") + 1
                Else
                    LastID = 1
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[LoadNewColorSerieID] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        LoadNewColorSerieID = LastID

    End Function
    ''' <summary>
    ''' Adds a color series with the caller-supplied ColSeriID and the given name; a null name is
    ''' stored as an empty string.
    ''' </summary>
    Public Sub InsertColorSerie(ByVal strID As Long, ByVal strName As String)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "INSERT INTO ColorSeries(ColSeriID, ColSeriName) VALUES (" & CStr(strID) & ", ?)"
        Cm.Parameters.AddWithValue("@ColSeriName", If(strName, ""))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[InsertColorSerie] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' True when any recipe has this ColSeriID, the same column that AddRelatedFormulaNoToCombo and
    ''' IsFormulaSaved filter on through strGroupID.
    ''' </summary>
    Public Function IsColorSerieNameUsed(ByVal strID As Long) As Boolean

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim RecCount As Boolean = False

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT COUNT(RecID) AS RecCount FROM Recipes WHERE ColSeriID=" & CStr(strID)

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("RecCount") Is System.DBNull.Value) Then
                    If Dr("RecCount") > 0 Then
                        RecCount = True
                    Else
                        RecCount = False
                    End If
                Else
                    RecCount = False
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[IsColorSerieNameUsed] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        IsColorSerieNameUsed = RecCount

    End Function
    ''' <summary>
    ''' Removes only the ColorSeries row; recipes that refer to it keep their ColSeriID.
    ''' </summary>
    Public Sub DeleteColorSerie(ByVal strID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "DELETE FROM ColorSeries WHERE ColSeriID=" & CStr(strID)

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[DeleteColorSerie] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
#End Region

#Region "Components"
    ''' <summary>
    ''' Refills the table with all paints sorted by code: 0 RecID, 1 PaintID, 2 PaintName, 3
    ''' PaintCode, 4 PaintDensity. Name and code are trimmed without a DBNull test, so those columns
    ''' are expected to hold text, while a NULL density becomes 0.
    ''' </summary>
    Public Sub LoadComponentsToGrid(ByVal dsCurrent As DataTable)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NewRow As System.Data.DataRow

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Paints ORDER BY PaintCode"

        Cn.Open()
        Dr = Cm.ExecuteReader()

        ' Populate the dataset.
        dsCurrent.Rows.Clear()
        dsCurrent.BeginLoadData()

        Try
            Do While (Dr.Read())
                NewRow = dsCurrent.NewRow
                NewRow(0) = Dr("RecID")
                NewRow(1) = Dr("PaintID")
                NewRow(2) = Trim(Dr("PaintName"))
                NewRow(3) = Trim(Dr("PaintCode"))
                If Not (Dr("PaintDensity") Is System.DBNull.Value) Then
                    NewRow(4) = Dr("PaintDensity")
                Else
                    NewRow(4) = 0
                End If
                dsCurrent.Rows.Add(NewRow)
            Loop
        Catch Excep As System.Exception
            MsgBox("[LoadComponentsToGrid] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
            dsCurrent.EndLoadData()
        End Try

    End Sub
    ''' <summary>
    ''' Uniqueness for paints is checked on PaintCode, not on the name. Returns the PaintID of
    ''' another paint with the same code, excluding strID, or 0. Example: code "W01" under PaintID 4
    ''' gives 0 when checked with strID 4 and 4 when checked with strID 9.
    ''' </summary>
    Public Function IsComponentCodeSaved(ByVal strCode As String, ByVal strID As Long) As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim CodeID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Paints WHERE PaintCode=? AND PaintID<>" & CStr(strID)
        Cm.Parameters.AddWithValue("@PaintCode", If(strCode, ""))

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                CodeID = Dr("PaintID")
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[IsComponentCodeSaved] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        IsComponentCodeSaved = CodeID

    End Function
    ''' <summary>
    ''' Overwrites the code, name and density of PaintID strID; the density arrives as text and is
    ''' converted with Val.
    ''' </summary>
    Public Sub UpdateComponent(ByVal strID As Long, ByVal strCode As String, ByVal strName As String, ByVal strDensity As String)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "UPDATE Paints SET PaintCode=?, PaintName=?, PaintDensity=? WHERE PaintID=" & CStr(strID)
        ' The three ? markers are bound by position, so these AddWithValue calls must stay in the
        ' order code, name, density to match the SET list.
        Cm.Parameters.AddWithValue("@PaintCode", If(strCode, ""))
        Cm.Parameters.AddWithValue("@PaintName", If(strName, ""))
        ' Val reads a leading number and accepts only the period as a decimal point: "1.25" gives
        ' 1.25, "1,25" gives 1, and "" or "abc" gives 0. ChangeComma produces the period form that
        ' Val reads.
        Cm.Parameters.AddWithValue("@PaintDensity", Val(strDensity))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[UpdateComponent] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Next PaintID as MAX+1, or 1 when Paints is empty.
    ''' </summary>
    Public Function LoadNewComponentID() As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim LastID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT MAX(PaintID) AS NewID FROM Paints"

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("NewID") Is System.DBNull.Value) Then
                    LastID = Dr("NewID") + 1
                Else
                    LastID = 1
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[LoadNewComponentID] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        LoadNewComponentID = LastID

    End Function
    ''' <summary>
    ''' Adds a paint with the supplied PaintID. The parameter order code, name, density matches the
    ''' column list after PaintID, and the density text goes through Val as in UpdateComponent.
    ''' </summary>
    Public Sub InsertComponent(ByVal strID As Long, ByVal strCode As String, ByVal strName As String, ByVal strDensity As String)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "INSERT INTO Paints(PaintID, PaintCode, PaintName, PaintDensity) VALUES (" & CStr(strID) & ", ?, ?, ?)"
        Cm.Parameters.AddWithValue("@PaintCode", If(strCode, ""))
        Cm.Parameters.AddWithValue("@PaintName", If(strName, ""))
        Cm.Parameters.AddWithValue("@PaintDensity", Val(strDensity))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[InsertComponent] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Checks RecipeDetails rather than Recipes, because paints are referenced by individual recipe
    ''' lines. True when at least one line uses this PaintID.
    ''' </summary>
    Public Function IsComponentUsed(ByVal strID As Long) As Boolean

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim RecCount As Boolean = False

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT COUNT(RecID) AS RecCount FROM RecipeDetails WHERE PaintID=" & CStr(strID)

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("RecCount") Is System.DBNull.Value) Then
                    If Dr("RecCount") > 0 Then
                        RecCount = True
                    Else
                        RecCount = False
                    End If
                Else
                    RecCount = False
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[IsComponentUsed] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        IsComponentUsed = RecCount

    End Function
    ''' <summary>
    ''' Removes the Paints row only; RecipeDetails lines that refer to this PaintID stay in place.
    ''' </summary>
    Public Sub DeleteComponent(ByVal strID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "DELETE FROM Paints WHERE PaintID=" & CStr(strID)

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[DeleteComponent] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
#End Region

#Region "ComboLoads"
    ''' <summary>
    ''' Replaces the combo's items with one item per color series, sorted by name. Each item's text
    ''' is the trimmed name, its Value is the ColSeriID and its image index is 0. The items are
    ''' cleared only after the reader opened, so a failing query leaves the old items in place. No
    ''' selection is set here.
    ''' </summary>
    Public Sub AddColorSeriesToCombo(ByVal cmbImageCombo As DevExpress.XtraEditors.ImageComboBoxEdit)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM ColorSeries ORDER BY ColSeriName"

        Cn.Open()
        Dr = Cm.ExecuteReader

        cmbImageCombo.Properties.Items.Clear()

        Try
            Do While Dr.Read
                cmbImageCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(Trim(Dr("ColSeriName")), Dr("ColSeriID"), 0))
            Loop
        Catch Excep As System.Exception
            MsgBox("[AddColorSeriesToCombo] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Same pattern for bases: item text is the trimmed BaseName and Value the BaseID, which
    ''' UpdateScreenInfos compares when it restores the selection.
    ''' </summary>
    Public Sub AddBasesToCombo(ByVal cmbImageCombo As DevExpress.XtraEditors.ImageComboBoxEdit)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Bases ORDER BY BaseName"

        Cn.Open()
        Dr = Cm.ExecuteReader

        cmbImageCombo.Properties.Items.Clear()

        Try
            Do While Dr.Read
                cmbImageCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(Trim(Dr("BaseName")), Dr("BaseID"), 0))
            Loop
        Catch Excep As System.Exception
            MsgBox("[AddBasesToCombo] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Lists every series regardless of base; AddRelatedSeriesToCombo is the form filtered by base.
    ''' </summary>
    Public Sub AddSeriesToCombo(ByVal cmbImageCombo As DevExpress.XtraEditors.ImageComboBoxEdit)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Series ORDER BY SeriName"

        Cn.Open()
        Dr = Cm.ExecuteReader

        cmbImageCombo.Properties.Items.Clear()

        Try
            Do While Dr.Read
                cmbImageCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(Trim(Dr("SeriName")), Dr("SeriID"), 0))
            Loop
        Catch Excep As System.Exception
            MsgBox("[AddSeriesToCombo] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Lists only the series whose BaseID equals strBaseID, sorted by name; a base without series
    ''' leaves the combo empty.
    ''' </summary>
    Public Sub AddRelatedSeriesToCombo(ByVal cmbImageCombo As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal strBaseID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Series WHERE BaseID=" & CStr(strBaseID) & " ORDER BY SeriName"

        Cn.Open()
        Dr = Cm.ExecuteReader

        cmbImageCombo.Properties.Items.Clear()

        Try
            Do While Dr.Read
                cmbImageCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(Trim(Dr("SeriName")), Dr("SeriID"), 0))
            Loop
        Catch Excep As System.Exception
            MsgBox("[AddRelatedSeriesToCombo] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Items show the trimmed PaintCode with the PaintID as Value, sorted by code.
    ''' AddComponentNamesToImageCombos uses the same PaintID as Value, so a value taken from one
    ''' combo identifies the same paint in the other.
    ''' </summary>
    Public Sub AddComponentCodesToImageCombos(ByVal cmbCode As DevExpress.XtraEditors.ImageComboBoxEdit)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT PaintID, PaintCode FROM Paints ORDER BY PaintCode"

        Cn.Open()
        Dr = Cm.ExecuteReader

        cmbCode.Properties.Items.Clear()

        Try
            Do While Dr.Read
                cmbCode.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(Trim(Dr("PaintCode")), Dr("PaintID"), 0))
            Loop
        Catch Excep As System.Exception
            MsgBox("[LoadComponentCodesToImageCombos] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Items show the trimmed PaintName with PaintID as Value, sorted by name rather than by code.
    ''' </summary>
    Public Sub AddComponentNamesToImageCombos(ByVal cmbName As DevExpress.XtraEditors.ImageComboBoxEdit)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT PaintID, PaintName FROM Paints ORDER BY PaintName"

        Cn.Open()
        Dr = Cm.ExecuteReader

        cmbName.Properties.Items.Clear()

        Try
            Do While Dr.Read
                cmbName.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(Trim(Dr("PaintName")), Dr("PaintID"), 0))
            Loop
        Catch Excep As System.Exception
            MsgBox("[LoadComponentNamesToImageCombos] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Lists the recipes that match base, series and color series (strGroupID) all at once, sorted
    ''' by ColorNo. The item text is the trimmed ColorNo, and the Value is the RecipeID, the key
    ''' that LoadSavedRecipe and ShowRecipeToGrid take.
    ''' </summary>
    Public Sub AddRelatedFormulaNoToCombo(ByVal cmbImageCombo As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal strBaseID As Long, ByVal strSeriID As Long, ByVal strGroupID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Recipes WHERE (BaseID=" & CStr(strBaseID) & " AND SeriID=" & CStr(strSeriID) & " AND ColSeriID=" & CStr(strGroupID) & " ) ORDER BY ColorNo"

        Cn.Open()
        Dr = Cm.ExecuteReader

        cmbImageCombo.Properties.Items.Clear()

        Try
            Do While Dr.Read
                cmbImageCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(Trim(Dr("ColorNo")), Dr("RecipeID"), 0))
            Loop
        Catch Excep As System.Exception
            MsgBox("[AddRelatedFormulaNoToCombo] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

    End Sub
#End Region

#Region "Registry"
    ''' <summary>
    ''' Stores one registry value and creates the subkey under ParentKey when it does not exist. Any
    ''' exception is caught and nothing is reported to the caller.
    ''' </summary>
    Public Sub WriteRegistry(ByVal ParentKey As Microsoft.Win32.RegistryKey, ByVal SubKey As String, ByVal ValueName As String, ByVal Value As Object)

        Dim Key As Microsoft.Win32.RegistryKey

        Try
            Key = ParentKey.OpenSubKey(SubKey, True)
            If (Key Is Nothing) Then
                Key = ParentKey.CreateSubKey(SubKey)
            End If
            ' SetValue picks the registry kind from the runtime type of Value; for example, an
            ' Integer is stored as a DWORD and a String as a string value.
            Key.SetValue(ValueName, Value)
            Key.Close()
        Catch e As System.Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns the value and also writes it into the ByRef Value. Outcomes: the stored value; the
    ''' literal "YOK" when the subkey or the value name is missing; "ERR" when opening or reading
    ''' throws. "XXX" is set first, but every path replaces it. The subkey is opened with write
    ''' access, so a key the process may read but not write ends in "ERR".
    ''' </summary>
    Public Function ReadRegistry(ByVal ParentKey As Microsoft.Win32.RegistryKey, ByVal SubKey As String, ByVal ValueName As String, ByRef Value As Object) As Object

        Dim Key As Microsoft.Win32.RegistryKey

        Value = "XXX"
        Try
            Key = ParentKey.OpenSubKey(SubKey, True)
            If (Key Is Nothing) Then
                Value = "YOK"
            Else
                Value = Key.GetValue(ValueName)
                If (Value Is Nothing) Then Value = "YOK"
                Key.Close()
            End If
        Catch e As System.Exception
            Value = "ERR"
        End Try

        ReadRegistry = Value
    End Function
#End Region

#Region "Recipes"
    ''' <summary>
    ''' Lists every recipe with the names of its base, series and color series, sorted by ColorNo,
    ''' then color series, base and series name. Columns: 0 RecipeID, 1 BaseName, 2 SeriName, 3
    ''' ColSeriName, 4 ColorNo, 5 SaveDate. Each LEFT JOIN keeps recipes whose referenced row is
    ''' gone, and the missing name becomes an empty string.
    ''' </summary>
    Public Sub LoadRecipesToGrid(ByVal dsCurrent As DataTable)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NewRow As System.Data.DataRow

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT Recipes.RecipeID, Bases.BaseName, Series.SeriName, ColorSeries.ColSeriName, Recipes.ColorNo, Recipes.SaveDate " & _
        "FROM ((Recipes LEFT JOIN Bases ON Recipes.BaseID = Bases.BaseID) LEFT JOIN Series ON Recipes.SeriID = Series.SeriID) " & _
        "LEFT JOIN ColorSeries ON Recipes.ColSeriID = ColorSeries.ColSeriID ORDER BY Recipes.ColorNo, ColorSeries.ColSeriName, " & _
        "Bases.BaseName, Series.SeriName"

        Cn.Open()
        Dr = Cm.ExecuteReader()

        ' Populate the dataset.
        dsCurrent.Rows.Clear()
        dsCurrent.BeginLoadData()

        Try
            Do While (Dr.Read())
                NewRow = dsCurrent.NewRow
                NewRow(0) = Dr("RecipeID")
                If Not (Dr("BaseName") Is System.DBNull.Value) Then
                    NewRow(1) = Trim(Dr("BaseName"))
                Else
                    NewRow(1) = ""
                End If
                If Not (Dr("SeriName") Is System.DBNull.Value) Then
                    NewRow(2) = Trim(Dr("SeriName"))
                Else
                    NewRow(2) = ""
                End If
                If Not (Dr("ColSeriName") Is System.DBNull.Value) Then
                    NewRow(3) = Trim(Dr("ColSeriName"))
                Else
                    NewRow(3) = ""
                End If
                If Not (Dr("ColorNo") Is System.DBNull.Value) Then
                    NewRow(4) = Trim(Dr("ColorNo"))
                Else
                    NewRow(4) = ""
                End If
                NewRow(5) = Dr("SaveDate")
                dsCurrent.Rows.Add(NewRow)
            Loop
        Catch Excep As System.Exception
            MsgBox("[LoadRecipesToGrid] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
            dsCurrent.EndLoadData()
        End Try

    End Sub
    ''' <summary>
    ''' Reloads the group and base lists while keeping the current group, base and series choices.
    ''' The selected IDs are read first because reloading clears the items. Each list then defaults
    ''' to its first entry and returns to the old ID if it still exists. The series is selected
    ''' again last, because setting the base refills the series list. -1 stands for "no previous
    ''' selection".
    ''' </summary>
    Public Sub UpdateScreenInfos(ByVal cmbGroup As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal cmbBase As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal cmbSerie As DevExpress.XtraEditors.ImageComboBoxEdit)

        Dim lstRowCount
        Dim lstRowSelected As Long
        Dim lstRowSelected2 As Long
        Dim lstRowSelected3 As Long

        If cmbGroup.Properties.Items.Count > 0 Then
            ' Item values are IDs. Their text is converted to Long on assignment, so each value
            ' must be numeric text.
            lstRowSelected = cmbGroup.Properties.Items.Item(cmbGroup.SelectedIndex).Value.ToString
        Else
            lstRowSelected = -1
        End If

        If cmbBase.Properties.Items.Count > 0 Then
            lstRowSelected2 = cmbBase.Properties.Items.Item(cmbBase.SelectedIndex).Value.ToString
        Else
            lstRowSelected2 = -1
        End If

        If cmbSerie.Properties.Items.Count > 0 Then
            lstRowSelected3 = cmbSerie.Properties.Items.Item(cmbSerie.SelectedIndex).Value.ToString
        Else
            lstRowSelected3 = -1
        End If

        AddColorSeriesToCombo(cmbGroup)
        If cmbGroup.Properties.Items.Count > 0 Then cmbGroup.SelectedIndex = 0

        AddBasesToCombo(cmbBase)
        If cmbBase.Properties.Items.Count > 0 Then cmbBase.SelectedIndex = 0

        If lstRowSelected <> -1 Then
            For lstRowCount = 0 To cmbGroup.Properties.Items.Count - 1
                ' Item values are compared as Long after ToString, so Integer and Long values both
                ' match. Example: reloaded group IDs 3, 5, 9 and an old selection of 5 stop the
                ' loop at index 1; if 5 is gone, index 0 stays selected.
                If CLng(cmbGroup.Properties.Items.Item(lstRowCount).Value.ToString) = lstRowSelected Then
                    cmbGroup.SelectedIndex = lstRowCount
                    Exit For
                End If
            Next
        End If

        If lstRowSelected2 <> -1 Then
            For lstRowCount = 0 To cmbBase.Properties.Items.Count - 1
                If CLng(cmbBase.Properties.Items.Item(lstRowCount).Value.ToString) = lstRowSelected2 Then
                    cmbBase.SelectedIndex = lstRowCount
                    Exit For
                End If
            Next
        End If

        If lstRowSelected3 <> -1 Then
            For lstRowCount = 0 To cmbSerie.Properties.Items.Count - 1
                If CLng(cmbSerie.Properties.Items.Item(lstRowCount).Value.ToString) = lstRowSelected3 Then
                    cmbSerie.SelectedIndex = lstRowCount
                    Exit For
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' For each row, reads the PaintID from column 1 and rewrites column 2 with the code and column
    ''' 3 with the name through GetComponentInfo. Rows whose PaintID no longer exists keep their old
    ''' text. Each row costs one database round trip, and an empty table is left untouched.
    ''' </summary>
    Public Sub UpdateScreenData(ByVal dsCurrent As DataTable)

        Dim ListRow As System.Data.DataRow
        Dim ComponentID As Long
        Dim ComponentCode As String
        Dim ComponentName As String

        If dsCurrent.Rows.Count > 0 Then
            For Each ListRow In dsCurrent.Rows
                ' Column 1 must hold a number or numeric text. CLng of anything else throws, and
                ' nothing here catches it, so the loop stops and the error reaches the caller.
                ComponentID = CLng(ListRow.Item(1).ToString)
                ComponentCode = ""
                ComponentName = ""

                If GetComponentInfo(ComponentID, ComponentCode, ComponentName) = True Then
                    ListRow.BeginEdit()
                    ListRow.Item(2) = ComponentCode
                    ListRow.Item(3) = ComponentName
                    ListRow.EndEdit()
                End If

            Next

            ' AcceptChanges marks every row Unchanged. Rows that were added or edited before this
            ' call therefore lose their pending state too, not only the code and name edits made
            ' here.
            dsCurrent.AcceptChanges()
        End If

    End Sub
    ''' <summary>
    ''' Loads the detail lines of one recipe into dsRecipe, ordered by RecDetID. From the first line
    ''' it selects the matching item in cmbGroup, sets txtNo to the ColorNo and returns BaseID and
    ''' SeriID through the ByRef arguments. cmbBase and cmbSerie are not changed here. A recipe
    ''' without detail lines clears dsRecipe and leaves the controls and the ByRef IDs as they were.
    ''' </summary>
    Public Sub LoadSavedRecipe(ByVal strRecipeID As Long, ByVal cmbGroup As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal txtNo As DevExpress.XtraEditors.TextEdit, ByVal cmbBase As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal cmbSerie As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal dsRecipe As DataTable, ByRef strBaseID As Long, ByRef strSeriID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NewRow As System.Data.DataRow
        Dim lstRowCount As Long

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        ' Header fields arrive through the detail rows: every row repeats the recipe's ColSeriID,
        ' ColorNo, BaseID and SeriID, so only the first row's values are used.
        Cm.CommandText = "SELECT RecipeDetails.RecDetID, Recipes.ColSeriID, Recipes.ColorNo, Recipes.BaseID, Recipes.SeriID, RecipeDetails.PaintID, Paints.PaintCode, Paints.PaintName, RecipeDetails.PaintPercent FROM (RecipeDetails LEFT JOIN Recipes ON RecipeDetails.RecipeID = Recipes.RecipeID) LEFT JOIN Paints ON RecipeDetails.PaintID = Paints.PaintID WHERE (RecipeDetails.RecipeID = " & CStr(strRecipeID) & ") ORDER BY RecipeDetails.RecDetID"

        Cn.Open()
        Dr = Cm.ExecuteReader()

        ' Populate the dataset.
        dsRecipe.Rows.Clear()
        dsRecipe.BeginLoadData()

        Dim ReadIndex As Long = 0
        Dim FoundIndex As Long

        Try
            Do While (Dr.Read())
                ReadIndex = ReadIndex + 1
                If ReadIndex = 1 Then
                    ' If no cmbGroup item has this ColSeriID, the loop ends without a match and
                    ' the group keeps its current selection.
                    FoundIndex = Dr("ColSeriID")
                    For lstRowCount = 0 To cmbGroup.Properties.Items.Count - 1

                        If CLng(cmbGroup.Properties.Items.Item(lstRowCount).Value.ToString) = FoundIndex Then
                            cmbGroup.SelectedIndex = lstRowCount
                            Exit For
                        End If

                    Next

                    txtNo.Text = Trim(Dr("ColorNo"))

                    strBaseID = Dr("BaseID")
                    strSeriID = Dr("SeriID")
                End If
                NewRow = dsRecipe.NewRow
                NewRow(0) = Dr("RecDetID")
                NewRow(1) = Dr("PaintID")
                NewRow(2) = Trim(Dr("PaintCode"))
                NewRow(3) = Trim(Dr("PaintName"))
                NewRow(4) = Dr("PaintPercent")
                NewRow(5) = ReadIndex
                dsRecipe.Rows.Add(NewRow)
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[LoadSavedRecipe] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
            dsRecipe.EndLoadData()
        End Try


    End Sub
    ''' <summary>
    ''' Looks up one paint by PaintID and returns its trimmed code and name through the ByRef
    ''' strings, with True when a row was found. When none exists, strCode and strName keep whatever
    ''' the caller passed in. UpdateScreenData passes "" and writes back only on True.
    ''' </summary>
    Public Function GetComponentInfo(ByVal strID As Long, ByRef strCode As String, ByRef strName As String) As Boolean

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim Bulundu As Boolean = False

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Paints WHERE PaintID=" & CStr(strID)

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                Bulundu = True
                strCode = Trim(Dr("PaintCode"))
                strName = Trim(Dr("PaintName"))
            Loop
        Catch Excep As System.Exception
            Bulundu = False
            MsgBox("[GetComponentInfo] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        GetComponentInfo = Bulundu

    End Function
    ''' <summary>
    ''' Removes every detail line whose RecipeID is strID. The Recipes header row is left in place;
    ''' DeleteRecipeMain removes that one.
    ''' </summary>
    Public Sub DeleteRecipeDetails(ByVal strID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "DELETE FROM RecipeDetails WHERE RecipeID=" & CStr(strID)

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[DeleteRecipeDetails] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Removes only the Recipes header row for strID; lines in RecipeDetails with the same RecipeID
    ''' are not touched by this statement.
    ''' </summary>
    Public Sub DeleteRecipeMain(ByVal strID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "DELETE FROM Recipes WHERE RecipeID=" & CStr(strID)

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[DeleteRecipeMain] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' A recipe counts as a duplicate when another recipe has the same ColorNo, base, color series
    ''' (strGroupID) and series; recipe strRecipeID itself is excluded. Returns that other RecipeID
    ''' or 0. Example: recipe 12 holds "A10" with base 1, group 2 and series 3; checking those
    ''' values gives 0 with strRecipeID 12 and 12 with any other ID.
    ''' </summary>
    Public Function IsFormulaSaved(ByVal strNo As String, ByVal strGroupID As Long, ByVal strBaseID As Long, ByVal strSerieID As Long, ByVal strRecipeID As Long) As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NameID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM Recipes WHERE (ColorNo=? AND BaseID=" & CStr(strBaseID) & " AND ColSeriID=" & CStr(strGroupID) & " AND SeriID=" & CStr(strSerieID) & " AND RecipeID<>" & CStr(strRecipeID) & ")"
        Cm.Parameters.AddWithValue("@ColorNo", If(strNo, ""))

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                NameID = Dr("RecipeID")
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[IsFormulaSaved] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        IsFormulaSaved = NameID

    End Function
    ''' <summary>
    ''' Rewrites the header of recipe strID. ColorNo is the only parameter; the three IDs and
    ''' SaveDate are placed into the statement as literal text.
    ''' </summary>
    Public Sub UpdateFormulaMain(ByVal strID As Long, ByVal strNo As String, ByVal strGroupID As Long, ByVal strBaseID As Long, ByVal strSerieID As Long, ByVal svDate As DateTime)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        ' SaveDate is embedded as quoted text from FormatDateTime with GeneralDate, which follows
        ' the current culture's date and time patterns and omits the time when it is midnight. The
        ' database must parse that text back into a date.
        Cm.CommandText = "UPDATE Recipes SET ColorNo=?, BaseID=" & CStr(strBaseID) & ", SeriID=" & CStr(strSerieID) & ", ColSeriID=" & CStr(strGroupID) & ", SaveDate='" & FormatDateTime(svDate, DateFormat.GeneralDate) & "' WHERE RecipeID=" & CStr(strID)
        Cm.Parameters.AddWithValue("@ColorNo", If(strNo, ""))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[UpdateFormulaMain] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Rewrites one detail line found by RecDetID: its recipe, its paint and its percentage. The
    ''' amount text goes through Val, so "12,5" is stored as 12 and "12.5" as 12.5.
    ''' </summary>
    Public Sub UpdateFormulaDetail(ByVal strDetID As Long, ByVal strRecipeID As Long, ByVal strCompID As Long, ByVal strAmount As String)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "UPDATE RecipeDetails SET RecipeID=" & CStr(strRecipeID) & ", PaintID=" & CStr(strCompID) & ", PaintPercent=? WHERE RecDetID=" & CStr(strDetID)
        Cm.Parameters.AddWithValue("@PaintPercent", Val(strAmount))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[UpdateFormulaDetail] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Adds a detail line with a caller-chosen RecDetID, for which LoadNewFormulaDetID gives MAX+1
    ''' across the whole RecipeDetails table.
    ''' </summary>
    Public Sub InsertFormulaDetail(ByVal strDetID As Long, ByVal strRecipeID As Long, ByVal strCompID As Long, ByVal strAmount As String)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "INSERT INTO RecipeDetails(RecDetID, RecipeID, PaintID, PaintPercent) VALUES (" & CStr(strDetID) & ", " & CStr(strRecipeID) & ", " & CStr(strCompID) & ", ?)"
        Cm.Parameters.AddWithValue("@PaintPercent", Val(strAmount))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[InsertFormulaDetail] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Adds a recipe header with a caller-chosen RecipeID, for which LoadNewFormulaID gives MAX+1.
    ''' The arguments arrive as group, base, series, but the concatenation places them in the column
    ''' order BaseID, SeriID, ColSeriID. The date is written as text, as in UpdateFormulaMain.
    ''' </summary>
    Public Sub InsertFormulaMain(ByVal strID As Long, ByVal strNo As String, ByVal strGroupID As Long, ByVal strBaseID As Long, ByVal strSerieID As Long, ByVal svDate As DateTime)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "INSERT INTO Recipes(RecipeID, BaseID, SeriID, ColSeriID, ColorNo, SaveDate) VALUES (" & CStr(strID) & ", " & CStr(strBaseID) & ", " & CStr(strSerieID) & ", " & CStr(strGroupID) & ", ?, '" & FormatDateTime(svDate, DateFormat.GeneralDate) & "')"
        Cm.Parameters.AddWithValue("@ColorNo", If(strNo, ""))

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[InsertFormulaMain] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
#End Region

#Region "AddedSubForRecipes"
    ''' <summary>
    ''' Converts typed number text to the current culture's decimal separator. It scans right to
    ''' left, keeps digits and minus signs, turns the rightmost ',' or '.' into the culture's
    ''' separator and drops every other separator and character. Empty input, or a result that is
    ''' not numeric, gives "0". Example: "1.234,5" gives "1234,5" on a ',' culture and "1234.5" on a
    ''' '.' culture.
    ''' </summary>
    Public Function ChangeCommaToSystem(ByVal strWillChange As String) As String

        Dim strChanged As String
        Dim x
        Dim dChar
        Dim SeparatorPlaced As Boolean

        If strWillChange = "" Then strWillChange = "0"

        ' FormatNumber(1, 2) gives "1", the decimal separator and "00", so the second character is
        ' the separator of the current culture.
        dChar = Mid(FormatNumber(1, 2), 2, 1)
        strChanged = ""
        SeparatorPlaced = False

        For x = Len(strWillChange) To 1 Step -1

            If Mid(strWillChange, x, 1) = "," Or Mid(strWillChange, x, 1) = "." Then
                If SeparatorPlaced = False Then
                    strChanged = dChar & strChanged
                    SeparatorPlaced = True
                Else
                    ' Because the scan runs from the right, the first separator met is the decimal
                    ' one, and every separator to its left is dropped like a grouping mark.
                    strChanged = strChanged
                End If
            Else
                If Mid(strWillChange, x, 1) = "-" Then
                    strChanged = Mid(strWillChange, x, 1) & strChanged
                Else
                    If Not IsNumeric(Mid(strWillChange, x, 1)) Then
                        strChanged = strChanged
                    Else
                        strChanged = Mid(strWillChange, x, 1) & strChanged
                    End If
                End If
            End If
        Next

        If Not IsNumeric(strChanged) Then strChanged = "0"

        ChangeCommaToSystem = strChanged

    End Function
    ''' <summary>
    ''' Works in the opposite direction to ChangeCommaToSystem: it produces text with '.' as the
    ''' decimal point, the form Val reads. It scans left to right, keeps digits and minus signs,
    ''' turns each occurrence of the culture's decimal separator into '.', and drops the other of
    ''' ',' and '.'. Example on a ',' culture: "1.234,5" builds "1234.5" before the final IsNumeric
    ''' check.
    ''' </summary>
    Public Function ChangeComma(ByVal strWillChange As String) As String

        Dim strChanged As String
        Dim x
        Dim dChar

        If strWillChange = "" Then strWillChange = "0"
        If strWillChange Is System.DBNull.Value Then strWillChange = "0"

        dChar = Mid(FormatNumber(1, 2), 2, 1)
        strChanged = ""

        For x = 1 To Len(strWillChange)
            If Mid(strWillChange, x, 1) = "," Or Mid(strWillChange, x, 1) = "." Then
                If Mid(strWillChange, x, 1) = dChar Then
                    strChanged = strChanged & "."
                Else
                    strChanged = strChanged
                End If
            Else
                If Mid(strWillChange, x, 1) = "-" Then
                    strChanged = strChanged & "-"
                Else
                    If Not IsNumeric(Mid(strWillChange, x, 1)) Then
                        strChanged = strChanged
                    Else
                        strChanged = strChanged & Mid(strWillChange, x, 1)
                    End If
                End If
            End If
        Next

        If Not IsNumeric(strChanged) Then strChanged = "0"

        ChangeComma = strChanged

    End Function
    ''' <summary>
    ''' Next RecipeID as MAX+1, or 1 for an empty Recipes table.
    ''' </summary>
    Public Function LoadNewFormulaID() As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim LastID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT MAX(RecipeID) AS NewID FROM Recipes"

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("NewID") Is System.DBNull.Value) Then
                    LastID = Dr("NewID") + 1
                Else
                    LastID = 1
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[LoadNewFormulaID] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        LoadNewFormulaID = LastID

    End Function
    ''' <summary>
    ''' Next RecDetID as MAX+1 over all detail lines of all recipes, so line IDs are unique
    ''' table-wide, not per recipe.
    ''' </summary>
    Public Function LoadNewFormulaDetID() As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim LastID As Long = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT MAX(RecDetID) AS NewID FROM RecipeDetails"

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("NewID") Is System.DBNull.Value) Then
                    LastID = Dr("NewID") + 1
                Else
                    LastID = 1
                End If
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[LoadNewFormulaDetID] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        LoadNewFormulaDetID = LastID

    End Function
    ''' <summary>
    ''' Key filter for numeric entry: given the pressed character and the current text, it returns
    ''' the character to accept, a replacement, or an empty string converted to Char to reject the
    ''' key. Digits and backspace (code 8) pass. ',' or '.' becomes the culture's decimal separator
    ''' unless the text already holds ',' or '.'. '-' passes when the text is empty or its trimmed
    ''' length is exactly 1. Example on a ',' culture: text "12" with '.' returns ','.
    ''' </summary>
    Public Function DecPress(ByVal strChar As Char, ByVal strAll As String) As Char

        Dim dChar

        If IsNumeric(strChar) = True Then
            DecPress = strChar
            Exit Function
        Else
            If Len(Trim(strAll)) = 1 Then
                If strChar = "-" Then
                    DecPress = strChar
                    Exit Function
                End If
            End If
            ' FormatNumber(1, 1) gives "1", the decimal separator and "0", so Mid at position 2
            ' picks out the separator.
            dChar = Mid(FormatNumber(1, 1), 2, 1)
            If strChar = "," Or strChar = "." Then
                If HavePoint(strAll) = True Then
                    DecPress = ""
                    Exit Function
                Else
                    DecPress = dChar
                    Exit Function
                End If
            Else
                If Asc(strChar) = 8 Then
                    DecPress = strChar
                    Exit Function
                Else
                    If strChar = "-" Then
                        If Len(strAll) = 0 Then
                            DecPress = strChar
                            Exit Function
                        Else
                            DecPress = ""
                            Exit Function
                        End If
                    Else
                        DecPress = ""
                        Exit Function
                    End If
                End If
            End If
        End If

    End Function
    ''' <summary>
    ''' True when the text contains ',' or '.' anywhere, whatever the current culture; empty text
    ''' gives False. DecPress uses it to allow only one separator.
    ''' </summary>
    Public Function HavePoint(ByVal strLook As String) As Boolean

        Dim y
        Dim Bulundu As Boolean

        Bulundu = False

        For y = 1 To Len(strLook)
            If Mid(strLook, y, 1) = "," Or Mid(strLook, y, 1) = "." Then Bulundu = True
        Next

        HavePoint = Bulundu

    End Function
    ''' <summary>
    ''' Deletes a single detail line by its RecDetID, while DeleteRecipeDetails clears all lines of
    ''' a recipe.
    ''' </summary>
    Public Sub DeleteRecipeDetailRow(ByVal strID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "DELETE FROM RecipeDetails WHERE RecDetID=" & CStr(strID)

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[DeleteRecDetRow] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Fills dsRecipe with one row per detail line of the recipe, ordered by RecDetID: 0 PaintCode,
    ''' 1 PaintName, 2 PaintPercent, 3 the constant 1, 4 PaintDensity. The layout differs from
    ''' LoadSavedRecipe's, so each needs a table of its own shape. A read error shows a message and
    ''' sets cmError.
    ''' </summary>
    Public Sub ShowRecipeToGrid(ByVal strRecipeID As Long, ByVal dsRecipe As DataTable, ByVal strBaseID As Long)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim NewRow As System.Data.DataRow
        Dim TotalPercent As Single = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT RecipeDetails.RecDetID, Recipes.ColSeriID, Recipes.ColorNo, Recipes.BaseID, Recipes.SeriID, RecipeDetails.PaintID, Paints.PaintCode, Paints.PaintName, Paints.PaintDensity, RecipeDetails.PaintPercent FROM (RecipeDetails LEFT JOIN Recipes ON RecipeDetails.RecipeID = Recipes.RecipeID) LEFT JOIN Paints ON RecipeDetails.PaintID = Paints.PaintID WHERE (RecipeDetails.RecipeID = " & CStr(strRecipeID) & ") ORDER BY RecipeDetails.RecDetID"

        Cn.Open()
        Dr = Cm.ExecuteReader()

        ' Populate the dataset.
        dsRecipe.Rows.Clear()
        dsRecipe.BeginLoadData()

        Try
            Do While (Dr.Read())
                NewRow = dsRecipe.NewRow
                NewRow(0) = Trim(Dr("PaintCode"))
                NewRow(1) = Trim(Dr("PaintName"))
                NewRow(2) = Dr("PaintPercent")
                TotalPercent = TotalPercent + Dr("PaintPercent")
                NewRow(3) = 1
                ' Density is copied as read: a NULL density stays DBNull here, while
                ' LoadComponentsToGrid turns it into 0.
                NewRow(4) = Dr("PaintDensity")

                dsRecipe.Rows.Add(NewRow)
            Loop
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[ShowRecipeToGrid] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
            dsRecipe.EndLoadData()
        End Try

    End Sub
    ''' <summary>
    ''' Fills parallel arrays with the color series sorted by name, starting at index 1; index 0 is
    ''' never written. arCount ends as the number of rows read, and when the table is empty it keeps
    ''' the caller's value. Both arrays must exist before the call. arName is grown only together
    ''' with arID, so it must start no shorter than arID.
    ''' </summary>
    Public Sub LoadColorSeriesToArray(ByRef arCount As Long, ByRef arID() As Long, ByRef arName() As String)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim FindCount = 0

        Cn.ConnectionString = connString

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT * FROM ColorSeries ORDER BY ColSeriName"

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                FindCount = FindCount + 1
                arCount = FindCount

                ' The arrays grow one slot at a time. Example: arrays passed with length 1 reach
                ' upper bound 1 on the first row (1 <= 1) and upper bound 2 on the second. Arrays
                ' passed larger are not shrunk, so slots past arCount keep their old contents.
                If arID.GetLength(0) <= FindCount Then
                    ReDim Preserve arID(FindCount)
                    ReDim Preserve arName(FindCount)

                End If
                arID(FindCount) = Dr("ColSeriID")
                arName(FindCount) = Trim(Dr("ColSeriName"))
            Loop
        Catch Excep As System.Exception
            MsgBox("[LoadColorSeriesToArray] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

    End Sub
#End Region

#Region "Language"
    ''' <summary>
    ''' Reads the texts of one language from the language database into lang, indexed by StrID.
    ''' LangNo 1 reads column LangStr1 and LangNo 2 reads LangStr2. Any other number leaves the
    ''' command without text, and the exception from ExecuteReader reaches the caller. Returns True
    ''' once a row is stored; a later read error turns it to False. lang must accept every StrID as
    ''' an index.
    ''' </summary>
    Public Function LoadLanguage(ByVal LangNo As Integer) As Boolean

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim ReturnValue As Boolean = False

        Cn.ConnectionString = connStringLang

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        If LangNo = 1 Then
            Cm.CommandText = "SELECT StrID, LangStr1 AS LangStr FROM Languages"
        ElseIf LangNo = 2 Then
            Cm.CommandText = "SELECT StrID, LangStr2 AS LangStr FROM Languages"
        End If

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                ReturnValue = True
                lang(Dr("StrID")) = Dr("LangStr")
            Loop
        Catch Excep As System.Exception
            ReturnValue = False
            MsgBox("[LoadLanguage] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        LoadLanguage = ReturnValue

    End Function
    ''' <summary>
    ''' Returns SelLanguageID from the LangSetup row with StpID 1, or 0 when that row is missing or
    ''' reading fails. LoadLanguage accepts only 1 and 2 as its argument.
    ''' </summary>
    Public Function GetLanguage() As Integer

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim ReturnValue As Integer = 0

        Cn.ConnectionString = connStringLang

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT SelLanguageID FROM LangSetup WHERE StpID = 1"

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                ReturnValue = Dr("SelLanguageID")
            Loop
        Catch Excep As System.Exception
            ReturnValue = 0
            MsgBox("[GetLanguage] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        GetLanguage = ReturnValue

    End Function
    ''' <summary>
    ''' Stores LangID in the LangSetup row that GetLanguage reads. If no row has StpID 1, nothing is
    ''' written and no error is raised.
    ''' </summary>
    Public Sub SetLanguage(ByVal LangID As Integer)

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand

        Cn.ConnectionString = connStringLang

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "UPDATE LangSetup SET SelLanguageID = " & CStr(LangID) & " WHERE StpID = 1"

        Try
            Cn.Open()
            Cm.ExecuteNonQuery()
        Catch Excep As System.Exception
            cmError = True
            MsgBox("[SetLanguage] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns the largest StrID in Languages, or 0 for an empty table or after a read error. An
    ''' array with this upper bound can take every lang(StrID) that LoadLanguage writes.
    ''' </summary>
    Public Function GetMaxLangStrID() As Long

        Dim Cn As New OleDbConnection
        Dim Cm As OleDbCommand
        Dim Dr As OleDbDataReader
        Dim ReturnValue As Long = 0

        Cn.ConnectionString = connStringLang

        Cm = New OleDbCommand
        Cm.Connection = Cn
        Cm.CommandType = CommandType.Text
        Cm.CommandText = "SELECT MAX(StrID) AS MaxID FROM Languages"

        Cn.Open()
        Dr = Cm.ExecuteReader

        Try
            Do While Dr.Read
                If Not (Dr("MaxID") Is System.DBNull.Value) Then
                    ReturnValue = Dr("MaxID")
                Else
                    ReturnValue = 0
                End If
            Loop
        Catch Excep As System.Exception
            ReturnValue = 0
            MsgBox("[GetLanguageMaxID] " & Excep.Message, MsgBoxStyle.OkOnly, "RennonoMatcher")
        Finally
            Dr.Close()
            Cn.Close()
        End Try

        GetMaxLangStrID = ReturnValue

    End Function
    ''' <summary>
    ''' Replaces every occurrence of the one-character CharToChange with NewStr, rebuilding the text
    ''' character by character. Example: ("a'b", "'", "''") gives "a''b". A CharToChange of two or
    ''' more characters never matches, because each comparison is against one character; an empty
    ''' StrToChange returns "".
    ''' </summary>
    Public Function ChangeString(ByVal StrToChange As String, ByVal CharToChange As String, ByVal NewStr As String) As String
        Dim y
        Dim ChangedStr As String = ""

        For y = 1 To Len(StrToChange)
            If Mid(StrToChange, y, 1) = CharToChange Then
                ChangedStr = ChangedStr + NewStr
            Else
                ChangedStr = ChangedStr + Mid(StrToChange, y, 1)
            End If
        Next

        ChangeString = ChangedStr
    End Function
#End Region


End Module
