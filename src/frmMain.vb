''' <summary>
''' Embeds each work screen as a non-top-level child inside the anaEkran panel and tells screen
''' kinds apart by their form Tag (100 through 700). Every button handler shares module-level state:
''' acikForm holds the embedded screens from index 1 to acikFormSayisi, and aktifForm is the one on
''' display. A handler returns early when its kind is already active, or shows the registered screen
''' of that kind and hides all others, creating and registering a new one only when none carries
''' that Tag. Load restores the saved window size, applies the lang strings and opens the search
''' screen. A language change in ComboBox1 reloads lang, swaps the DevExpress localizers and reruns
''' SetStrings, so every open screen is relabelled through its control Tags.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Raised while Load runs and while ComboBox1 is reset by code, so
    ''' ComboBox1_SelectedIndexChanged ignores index changes that did not come from the user.
    ''' </summary>
    Dim frmLoading As Boolean

    ''' <summary>
    ''' Saves the window size under the value name "MainW", which frmMain_Load reads back, so the
    ''' two must agree on the name and on the eight-character layout.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim mData As String
        ' A maximized window is stored as the sentinel "99999999" so Load maximizes again instead
        ' of restoring a size.
        If Me.WindowState = FormWindowState.Maximized Then
            mData = "99999999"
        Else
            ' Width and height are each padded to four digits and joined, e.g. a 1024 by 768
            ' window gives "10240768".
            mData = Format(Me.Width, "0000") & Format(Me.Height, "0000")
        End If
        Call WriteRegistry(Microsoft.Win32.Registry.CurrentUser, "Software\Anadolu\Rennono", "MainW", mData)
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim mData As String
        Dim dummyResult As Object
        Dim mHeight, mWidth As Integer


        ' The wait cursor stays until the first screen has been opened at the end of Load.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor() ''Set the Cursor to an hourglass.

        ' Raised before ComboBox1.SelectedIndex is set below, because that assignment raises
        ' SelectedIndexChanged, which would otherwise reload the language during startup.
        frmLoading = True

        ' No embedded screens exist yet, and SetStrings and the button handlers loop only up to
        ' this count.
        acikFormSayisi = 0

        ' Runs while acikFormSayisi is 0, so only the main form's own captions are set here.
        Call SetStrings()

        ComboBox1.Items.Add("Türkçe")
        ComboBox1.Items.Add("English")
        ' ComboBox1 is zero-based while defLang counts from 1, so language 1 selects the first
        ' item; the change handler adds the 1 back.
        ComboBox1.SelectedIndex = defLang - 1


        ' Besides a stored size, the value may be the maximized sentinel or one of the markers
        ' "YOK" and "ERR", and all three lead to a maximized window.
        mData = ReadRegistry(Microsoft.Win32.Registry.CurrentUser, "Software\Anadolu\Rennono", "MainW", dummyResult)
        If mData = "99999999" Then
            Me.WindowState = FormWindowState.Maximized
        ElseIf mData = "YOK" Or mData = "ERR" Then
            Me.WindowState = FormWindowState.Maximized
        Else
            ' The first four characters give the width and the next four the height, converted
            ' implicitly to Integer; "10240768" yields width 1024 and height 768.
            mWidth = Mid(mData, 1, 4)
            mHeight = Mid(mData, 5, 4)
            Me.Width = mWidth
            Me.Height = mHeight
            ' Centering comes after the size is set, so it uses the restored dimensions.
            Me.CenterToScreen()
        End If

        ' The title is lang(1) followed by the major and minor version and " )", e.g. version 2.5
        ' gives lang(1) & "2.5 )".
        Me.Text = lang(1) & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " )"

        ' Cleared only after setup, so from here on user changes in ComboBox1 reload the language.
        frmLoading = False

        ' Opens the search screen as the first embedded view; because acikFormSayisi is 0 here,
        ' the handler takes its create branch.
        cmdSearch_Click(sender, New System.EventArgs)
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Applies the current lang array to the main form's captions, then walks each registered
    ''' screen and relabels its labels and buttons. The screen kind is chosen by the form Tag, and
    ''' within each kind fixed control Tag values such as 1003 or 2005 map to fixed lang indexes.
    ''' </summary>
    Public Sub SetStrings()

        Me.Text = lang(1) & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " )"
        Label1.Text = lang(2)
        cmdBasesMain.Text = lang(3)
        cmdSeriesMain.Text = lang(4)
        cmdColorSeriesMain.Text = lang(5)
        cmdComponents.Text = lang(6)
        cmdRecipes.Text = lang(7)
        cmdDatabase.Text = lang(8)
        cmdExit.Text = lang(9)
        cmdSearch.Text = lang(36)
        cmdAbout.Text = lang(128)

        Dim i As Object

        ' Uses the same 1-based range as the button handlers; with no screens open the body does
        ' not run.
        For i = 1 To acikFormSayisi
            If acikForm(i).Tag = 100 Then
                Dim myControlCollection As System.Windows.Forms.Control.ControlCollection
                Dim myControl As System.Windows.Forms.Control
                Dim myParent2 As System.Windows.Forms.TableLayoutPanel
                ' The loop variable is typed TableLayoutPanel, so every top-level child of the
                ' form is taken as one; only controls directly inside those panels are visited,
                ' not ones nested deeper.
                For Each myParent2 In acikForm(i).Controls
                    myControlCollection = myParent2.Controls
                    For Each myControl In myControlCollection
                        ' The exact-type comparison means only controls whose type is exactly
                        ' Label or Button are relabelled; derived types are skipped.
                        If myControl.GetType Is GetType(System.Windows.Forms.Label) Then
                            ' Label 1003 gets lang(12) with a colon suffix, while label 1007 uses
                            ' the same string without one.
                            If myControl.Tag = 1003 Then myControl.Text = lang(12) & " :"
                            If myControl.Tag = 1007 Then myControl.Text = lang(12)
                            If myControl.Tag = 1009 Then myControl.Text = lang(17)
                        End If
                        If myControl.GetType Is GetType(System.Windows.Forms.Button) Then
                            ' Every screen kind with buttons reuses lang(10), lang(11) and
                            ' lang(13) to lang(16) for six standard buttons; this kind tags them
                            ' 1001, 1002, 1004, 1005, 1006 and 1008, while the others use x001 to
                            ' x006.
                            If myControl.Tag = 1001 Then myControl.Text = lang(10)
                            If myControl.Tag = 1002 Then myControl.Text = lang(11)
                            If myControl.Tag = 1004 Then myControl.Text = lang(13)
                            If myControl.Tag = 1005 Then myControl.Text = lang(14)
                            If myControl.Tag = 1006 Then myControl.Text = lang(15)
                            If myControl.Tag = 1008 Then myControl.Text = lang(16)
                        End If
                    Next
                Next
            ElseIf acikForm(i).Tag = 200 Then
                ' Same walk for the Tag 200 screen; labels 2007 and 2008 get a colon suffix and
                ' 2009 does not.
                Dim myControlCollection As System.Windows.Forms.Control.ControlCollection
                Dim myControl As System.Windows.Forms.Control
                Dim myParent2 As System.Windows.Forms.TableLayoutPanel
                For Each myParent2 In acikForm(i).Controls
                    myControlCollection = myParent2.Controls
                    For Each myControl In myControlCollection
                        If myControl.GetType Is GetType(System.Windows.Forms.Label) Then
                            If myControl.Tag = 2007 Then myControl.Text = lang(37) & " :"
                            If myControl.Tag = 2008 Then myControl.Text = lang(38) & " :"
                            If myControl.Tag = 2009 Then myControl.Text = lang(39)
                        End If
                        If myControl.GetType Is GetType(System.Windows.Forms.Button) Then
                            If myControl.Tag = 2001 Then myControl.Text = lang(10)
                            If myControl.Tag = 2002 Then myControl.Text = lang(11)
                            If myControl.Tag = 2003 Then myControl.Text = lang(13)
                            If myControl.Tag = 2004 Then myControl.Text = lang(14)
                            If myControl.Tag = 2005 Then myControl.Text = lang(15)
                            If myControl.Tag = 2006 Then myControl.Text = lang(16)
                        End If
                    Next
                Next
            ElseIf acikForm(i).Tag = 300 Then
                ' Same walk for the Tag 300 screen, with label 3008 suffixed by a colon and 3007
                ' left bare.
                Dim myControlCollection As System.Windows.Forms.Control.ControlCollection
                Dim myControl As System.Windows.Forms.Control
                Dim myParent2 As System.Windows.Forms.TableLayoutPanel
                For Each myParent2 In acikForm(i).Controls
                    myControlCollection = myParent2.Controls
                    For Each myControl In myControlCollection
                        If myControl.GetType Is GetType(System.Windows.Forms.Label) Then
                            If myControl.Tag = 3008 Then myControl.Text = lang(34) & " :"
                            If myControl.Tag = 3007 Then myControl.Text = lang(33)
                        End If
                        If myControl.GetType Is GetType(System.Windows.Forms.Button) Then
                            If myControl.Tag = 3001 Then myControl.Text = lang(10)
                            If myControl.Tag = 3002 Then myControl.Text = lang(11)
                            If myControl.Tag = 3003 Then myControl.Text = lang(13)
                            If myControl.Tag = 3004 Then myControl.Text = lang(14)
                            If myControl.Tag = 3005 Then myControl.Text = lang(15)
                            If myControl.Tag = 3006 Then myControl.Text = lang(16)
                        End If
                    Next
                Next
            ElseIf acikForm(i).Tag = 400 Then
                ' Same walk for the Tag 400 screen, which has three colon-suffixed labels, 4007 to
                ' 4009, and one bare label, 4010.
                Dim myControlCollection As System.Windows.Forms.Control.ControlCollection
                Dim myControl As System.Windows.Forms.Control
                Dim myParent2 As System.Windows.Forms.TableLayoutPanel
                For Each myParent2 In acikForm(i).Controls
                    myControlCollection = myParent2.Controls
                    For Each myControl In myControlCollection
                        If myControl.GetType Is GetType(System.Windows.Forms.Label) Then
                            If myControl.Tag = 4007 Then myControl.Text = lang(55) & " :"
                            If myControl.Tag = 4008 Then myControl.Text = lang(56) & " :"
                            If myControl.Tag = 4009 Then myControl.Text = lang(57) & " :"
                            If myControl.Tag = 4010 Then myControl.Text = lang(58)
                        End If
                        If myControl.GetType Is GetType(System.Windows.Forms.Button) Then
                            If myControl.Tag = 4001 Then myControl.Text = lang(10)
                            If myControl.Tag = 4002 Then myControl.Text = lang(11)
                            If myControl.Tag = 4003 Then myControl.Text = lang(13)
                            If myControl.Tag = 4004 Then myControl.Text = lang(14)
                            If myControl.Tag = 4005 Then myControl.Text = lang(15)
                            If myControl.Tag = 4006 Then myControl.Text = lang(16)
                        End If
                    Next
                Next
            ElseIf acikForm(i).Tag = 500 Then
                ' The Tag 500 screen has three extra buttons, 5011 to 5013, mapped to lang(71) to
                ' lang(73) on top of the six standard ones.
                Dim myControlCollection As System.Windows.Forms.Control.ControlCollection
                Dim myControl As System.Windows.Forms.Control
                Dim myParent2 As System.Windows.Forms.TableLayoutPanel
                For Each myParent2 In acikForm(i).Controls
                    myControlCollection = myParent2.Controls
                    For Each myControl In myControlCollection
                        If myControl.GetType Is GetType(System.Windows.Forms.Label) Then
                            If myControl.Tag = 5050 Then myControl.Text = lang(74)
                        End If
                        If myControl.GetType Is GetType(System.Windows.Forms.Button) Then
                            If myControl.Tag = 5001 Then myControl.Text = lang(10)
                            If myControl.Tag = 5002 Then myControl.Text = lang(11)
                            If myControl.Tag = 5003 Then myControl.Text = lang(13)
                            If myControl.Tag = 5004 Then myControl.Text = lang(14)
                            If myControl.Tag = 5005 Then myControl.Text = lang(15)
                            If myControl.Tag = 5006 Then myControl.Text = lang(16)
                            If myControl.Tag = 5011 Then myControl.Text = lang(71)
                            If myControl.Tag = 5012 Then myControl.Text = lang(72)
                            If myControl.Tag = 5013 Then myControl.Text = lang(73)
                        End If
                    Next
                Next
            ElseIf acikForm(i).Tag = 600 Then
                ' The Tag 600 screen has no buttons relabelled here; only label 6060 is updated.
                Dim myControlCollection As System.Windows.Forms.Control.ControlCollection
                Dim myControl As System.Windows.Forms.Control
                Dim myParent2 As System.Windows.Forms.TableLayoutPanel
                For Each myParent2 In acikForm(i).Controls
                    myControlCollection = myParent2.Controls
                    For Each myControl In myControlCollection
                        If myControl.GetType Is GetType(System.Windows.Forms.Label) Then
                            If myControl.Tag = 6060 Then myControl.Text = lang(107)
                        End If
                    Next
                Next
            ElseIf acikForm(i).Tag = 700 Then
                ' The Tag 700 screen likewise has only label 7070 relabelled.
                Dim myControlCollection As System.Windows.Forms.Control.ControlCollection
                Dim myControl As System.Windows.Forms.Control
                Dim myParent2 As System.Windows.Forms.TableLayoutPanel
                For Each myParent2 In acikForm(i).Controls
                    myControlCollection = myParent2.Controls
                    For Each myControl In myControlCollection
                        If myControl.GetType Is GetType(System.Windows.Forms.Label) Then
                            If myControl.Tag = 7070 Then myControl.Text = lang(110)
                        End If
                    Next
                Next
            End If

        Next

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Closing raises FormClosing, so the window size is saved on this path too.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Brings the Tag 100 screen forward. Every screen button follows this pattern: create directly
    ''' when nothing is open, return when this kind is already active, otherwise show the matching
    ''' registered screen and hide all others, creating one only if none matches.
    ''' </summary>
    Private Sub cmdBasesMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBasesMain.Click

        Dim objFrm As frmBases
        Dim i As Integer
        Dim formFound As Boolean

        Cursor = Cursors.WaitCursor

        ' With no screens open there is nothing to hide, so a new screen is created without
        ' searching.
        If acikFormSayisi = 0 Then
            objFrm = New frmBases()
            ' TopLevel = False first makes the form a child control, which anaEkran.Controls.Add
            ' requires. The form then sits inside the panel instead of floating.
            objFrm.TopLevel = False
            objFrm.Show()
            anaEkran.Controls.Add(objFrm)
            ' Puts the input focus in the screen's first field once it is shown.
            objFrm.txtBaseName.Focus()
            acikFormSayisi = acikFormSayisi + 1
            ' Grows acikForm only when the new 1-based index would fall outside it; e.g. if
            ' GetLength(0) is 1 and the count becomes 1, ReDim Preserve gives indexes 0 to 1 and
            ' the new screen goes in slot 1.
            If acikFormSayisi >= acikForm.GetLength(0) Then
                ReDim Preserve acikForm(acikFormSayisi)
            End If
            acikForm(acikFormSayisi) = objFrm
            ' aktifForm is what frmMain_Resize keeps sized to the panel and what later clicks
            ' compare against.
            aktifForm = objFrm
            ' Fills the panel at creation; later panel changes are handled by the Resize handlers.
            objFrm.Width = anaEkran.Width
            objFrm.Height = anaEkran.Height
        Else
            ' Tag is compared through late binding; clicking the button of the screen already on
            ' display only restores the cursor and returns.
            If aktifForm.Tag = 100 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            formFound = False
            ' One pass both shows the matching screen and hides every other one, so after the loop
            ' only that screen is visible among the registered ones.
            For i = 1 To acikFormSayisi
                If acikForm(i).Tag = 100 Then
                    formFound = True
                    acikForm(i).Show()
                    aktifForm = acikForm(i)
                    aktifForm.Width = anaEkran.Width
                    aktifForm.Height = anaEkran.Height
                Else
                    acikForm(i).Hide()
                End If
            Next
            ' Reached only when no registered screen has Tag 100, so this kind exists at most once
            ' through this handler.
            If formFound = False Then
                objFrm = New frmBases()
                objFrm.TopLevel = False
                objFrm.Show()
                anaEkran.Controls.Add(objFrm)
                objFrm.txtBaseName.Focus()
                acikFormSayisi = acikFormSayisi + 1
                ' Unlike the first branch, the array is resized on every new screen here, to
                ' exactly acikFormSayisi, so the new index is in range.
                ReDim Preserve acikForm(acikFormSayisi)
                acikForm(acikFormSayisi) = objFrm
                aktifForm = objFrm
                objFrm.Width = anaEkran.Width
                objFrm.Height = anaEkran.Height
            End If
        End If
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Only aktifForm is resized here; hidden screens get the panel size again when a button
    ''' handler shows them.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The guard keeps aktifForm from being read before any screen has been opened.
        If acikFormSayisi > 0 Then
            aktifForm.Width = anaEkran.Width
            aktifForm.Height = anaEkran.Height
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as cmdBasesMain_Click for the Tag 200 screen, focusing its txtBaseName on
    ''' creation.
    ''' </summary>
    Private Sub cmdSeriesMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeriesMain.Click

        Dim objFrm As frmSeries
        Dim i As Integer
        Dim formFound As Boolean

        Cursor = Cursors.WaitCursor

        If acikFormSayisi = 0 Then
            objFrm = New frmSeries()
            objFrm.TopLevel = False
            objFrm.Show()
            anaEkran.Controls.Add(objFrm)
            objFrm.txtBaseName.Focus()
            acikFormSayisi = acikFormSayisi + 1
            If acikFormSayisi >= acikForm.GetLength(0) Then
                ReDim Preserve acikForm(acikFormSayisi)
            End If
            acikForm(acikFormSayisi) = objFrm
            aktifForm = objFrm
            objFrm.Width = anaEkran.Width
            objFrm.Height = anaEkran.Height
        Else
            If aktifForm.Tag = 200 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            formFound = False
            For i = 1 To acikFormSayisi
                If acikForm(i).Tag = 200 Then
                    formFound = True
                    acikForm(i).Show()
                    aktifForm = acikForm(i)
                    aktifForm.Width = anaEkran.Width
                    aktifForm.Height = anaEkran.Height
                Else
                    acikForm(i).Hide()
                End If
            Next
            If formFound = False Then
                objFrm = New frmSeries()
                objFrm.TopLevel = False
                objFrm.Show()
                anaEkran.Controls.Add(objFrm)
                objFrm.txtBaseName.Focus()
                acikFormSayisi = acikFormSayisi + 1
                ReDim Preserve acikForm(acikFormSayisi)
                acikForm(acikFormSayisi) = objFrm
                aktifForm = objFrm
                objFrm.Width = anaEkran.Width
                objFrm.Height = anaEkran.Height
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern for the Tag 300 screen, also focusing txtBaseName when a new one is created.
    ''' </summary>
    Private Sub cmdColorSeriesMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColorSeriesMain.Click
        Dim objFrm As frmColorSeries
        Dim i As Integer
        Dim formFound As Boolean

        Cursor = Cursors.WaitCursor

        If acikFormSayisi = 0 Then
            objFrm = New frmColorSeries()
            objFrm.TopLevel = False
            objFrm.Show()
            anaEkran.Controls.Add(objFrm)
            objFrm.txtBaseName.Focus()
            acikFormSayisi = acikFormSayisi + 1
            If acikFormSayisi >= acikForm.GetLength(0) Then
                ReDim Preserve acikForm(acikFormSayisi)
            End If
            acikForm(acikFormSayisi) = objFrm
            aktifForm = objFrm
            objFrm.Width = anaEkran.Width
            objFrm.Height = anaEkran.Height
        Else
            If aktifForm.Tag = 300 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            formFound = False
            For i = 1 To acikFormSayisi
                If acikForm(i).Tag = 300 Then
                    formFound = True
                    acikForm(i).Show()
                    aktifForm = acikForm(i)
                    aktifForm.Width = anaEkran.Width
                    aktifForm.Height = anaEkran.Height
                Else
                    acikForm(i).Hide()
                End If
            Next
            If formFound = False Then
                objFrm = New frmColorSeries()
                objFrm.TopLevel = False
                objFrm.Show()
                anaEkran.Controls.Add(objFrm)
                objFrm.txtBaseName.Focus()
                acikFormSayisi = acikFormSayisi + 1
                ReDim Preserve acikForm(acikFormSayisi)
                acikForm(acikFormSayisi) = objFrm
                aktifForm = objFrm
                objFrm.Width = anaEkran.Width
                objFrm.Height = anaEkran.Height
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern for the Tag 400 screen, focusing txtCode on creation instead of a name field.
    ''' </summary>
    Private Sub cmdComponents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdComponents.Click
        Dim objFrm As frmComponents
        Dim i As Integer
        Dim formFound As Boolean

        Cursor = Cursors.WaitCursor

        If acikFormSayisi = 0 Then
            objFrm = New frmComponents()
            objFrm.TopLevel = False
            objFrm.Show()
            anaEkran.Controls.Add(objFrm)
            objFrm.txtCode.Focus()
            acikFormSayisi = acikFormSayisi + 1
            If acikFormSayisi >= acikForm.GetLength(0) Then
                ReDim Preserve acikForm(acikFormSayisi)
            End If
            acikForm(acikFormSayisi) = objFrm
            aktifForm = objFrm
            objFrm.Width = anaEkran.Width
            objFrm.Height = anaEkran.Height
        Else
            If aktifForm.Tag = 400 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            formFound = False
            For i = 1 To acikFormSayisi
                If acikForm(i).Tag = 400 Then
                    formFound = True
                    acikForm(i).Show()
                    aktifForm = acikForm(i)
                    aktifForm.Width = anaEkran.Width
                    aktifForm.Height = anaEkran.Height
                Else
                    acikForm(i).Hide()
                End If
            Next
            If formFound = False Then
                objFrm = New frmComponents()
                objFrm.TopLevel = False
                objFrm.Show()
                anaEkran.Controls.Add(objFrm)
                objFrm.txtCode.Focus()
                acikFormSayisi = acikFormSayisi + 1
                ReDim Preserve acikForm(acikFormSayisi)
                acikForm(acikFormSayisi) = objFrm
                aktifForm = objFrm
                objFrm.Width = anaEkran.Width
                objFrm.Height = anaEkran.Height
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern for the Tag 500 screen, with two differences: no control is focused on
    ''' creation, and an existing screen is refreshed each time it is shown again.
    ''' </summary>
    Private Sub cmdRecipes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecipes.Click
        Dim objFrm As frmRecipes
        Dim i As Integer
        Dim formFound As Boolean
        Cursor = Cursors.WaitCursor

        If acikFormSayisi = 0 Then
            objFrm = New frmRecipes()
            objFrm.TopLevel = False
            objFrm.Show()
            anaEkran.Controls.Add(objFrm)
            acikFormSayisi = acikFormSayisi + 1
            If acikFormSayisi >= acikForm.GetLength(0) Then
                ReDim Preserve acikForm(acikFormSayisi)
            End If
            acikForm(acikFormSayisi) = objFrm
            aktifForm = objFrm
            objFrm.Width = anaEkran.Width
            objFrm.Height = anaEkran.Height
        Else
            If aktifForm.Tag = 500 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            formFound = False
            For i = 1 To acikFormSayisi
                If acikForm(i).Tag = 500 Then
                    formFound = True
                    acikForm(i).Show()
                    ' Declared inside the loop body, so they are filled afresh from the screen
                    ' being reshown.
                    Dim secondCombo, firstCombo, thirdCombo As DevExpress.XtraEditors.ImageComboBoxEdit

                    ' Searches the form's TableLayoutPanels for GroupBoxes that hold inner
                    ' TableLayoutPanels and picks out the ImageComboBoxEdit controls tagged 501,
                    ' 502 and 503; any not found stay Nothing when passed on.
                    For Each ctl As Control In acikForm(i).Controls
                        If TypeOf ctl Is TableLayoutPanel Then
                            For Each ctl2 As Control In ctl.Controls
                                If TypeOf ctl2 Is GroupBox Then
                                    For Each ctl3 As Control In ctl2.Controls
                                        If TypeOf ctl3 Is TableLayoutPanel Then
                                            For Each ctl4 As Control In ctl3.Controls
                                                If TypeOf ctl4 Is DevExpress.XtraEditors.ImageComboBoxEdit Then
                                                    If ctl4.Tag = 501 Then
                                                        firstCombo = ctl4
                                                    ElseIf ctl4.Tag = 502 Then
                                                        secondCombo = ctl4
                                                    ElseIf ctl4.Tag = 503 Then
                                                        thirdCombo = ctl4
                                                    End If
                                                End If
                                            Next
                                        End If
                                    Next
                                ElseIf TypeOf ctl2 Is System.Windows.Forms.Label Then
                                    ' A Label tagged 504 sitting directly in a top-level panel
                                    ' holds a number that goes up by one on each reshow, e.g. "3"
                                    ' becomes 4; CLng needs the text to be numeric.
                                    If ctl2.Tag = 504 Then
                                        ctl2.Text = CLng(ctl2.Text) + 1
                                    End If
                                End If
                            Next
                        End If
                    Next

                    ' Called once per reshow, after the counter label is updated, with the three
                    ' combos found above.
                    Call UpdateScreenInfos(firstCombo, secondCombo, thirdCombo)
                    ' aktifForm is set after the refresh, so the early-return check for Tag 500
                    ' applies from the next click on.
                    aktifForm = acikForm(i)
                    aktifForm.Width = anaEkran.Width
                    aktifForm.Height = anaEkran.Height
                Else
                    acikForm(i).Hide()
                End If
            Next
            If formFound = False Then
                objFrm = New frmRecipes()
                objFrm.TopLevel = False
                objFrm.Show()
                anaEkran.Controls.Add(objFrm)
                acikFormSayisi = acikFormSayisi + 1
                ReDim Preserve acikForm(acikFormSayisi)
                acikForm(acikFormSayisi) = objFrm
                aktifForm = objFrm
                objFrm.Width = anaEkran.Width
                objFrm.Height = anaEkran.Height
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern for the Tag 600 screen, focusing cmbBase; Load also calls this handler to open
    ''' the initial screen.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Dim objFrm As frmShowFormula
        Dim i As Integer
        Dim formFound As Boolean

        Cursor = Cursors.WaitCursor

        If acikFormSayisi = 0 Then
            objFrm = New frmShowFormula()
            objFrm.TopLevel = False
            objFrm.Show()
            anaEkran.Controls.Add(objFrm)
            ' Focus goes to cmbBase only when the screen is created, not when an existing one is
            ' reshown.
            objFrm.cmbBase.Focus()
            acikFormSayisi = acikFormSayisi + 1
            If acikFormSayisi >= acikForm.GetLength(0) Then
                ReDim Preserve acikForm(acikFormSayisi)
            End If
            acikForm(acikFormSayisi) = objFrm
            aktifForm = objFrm
            objFrm.Width = anaEkran.Width
            objFrm.Height = anaEkran.Height
        Else
            If aktifForm.Tag = 600 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            formFound = False
            For i = 1 To acikFormSayisi
                If acikForm(i).Tag = 600 Then
                    formFound = True
                    acikForm(i).Show()
                    aktifForm = acikForm(i)
                    aktifForm.Width = anaEkran.Width
                    aktifForm.Height = anaEkran.Height
                Else
                    acikForm(i).Hide()
                End If
            Next
            If formFound = False Then
                objFrm = New frmShowFormula()
                objFrm.TopLevel = False
                objFrm.Show()
                anaEkran.Controls.Add(objFrm)
                objFrm.cmbBase.Focus()
                acikFormSayisi = acikFormSayisi + 1
                ReDim Preserve acikForm(acikFormSayisi)
                acikForm(acikFormSayisi) = objFrm
                aktifForm = objFrm
                objFrm.Width = anaEkran.Width
                objFrm.Height = anaEkran.Height
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Resizes every registered screen, hidden ones included, to the panel size; it runs whenever
    ''' cmdBasesMain changes size, not only when the main form does.
    ''' </summary>
    Private Sub cmdBasesMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBasesMain.Resize
        Dim i As Object

        ' The check keeps the loop from touching acikForm before any screen exists.
        If acikFormSayisi > 0 Then
            For i = 1 To acikFormSayisi
                acikForm(i).Width = anaEkran.Width
                acikForm(i).Height = anaEkran.Height
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the Tag 700 screen; nothing is focused on creation.
    ''' </summary>
    Private Sub cmdDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDatabase.Click
        Dim objFrm As frmDatabase
        Dim i As Integer
        Dim formFound As Boolean

        Cursor = Cursors.WaitCursor

        If acikFormSayisi = 0 Then
            objFrm = New frmDatabase()
            objFrm.TopLevel = False
            objFrm.Show()
            anaEkran.Controls.Add(objFrm)
            acikFormSayisi = acikFormSayisi + 1
            If acikFormSayisi >= acikForm.GetLength(0) Then
                ReDim Preserve acikForm(acikFormSayisi)
            End If
            acikForm(acikFormSayisi) = objFrm
            aktifForm = objFrm
            objFrm.Width = anaEkran.Width
            objFrm.Height = anaEkran.Height
        Else
            If aktifForm.Tag = 700 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            formFound = False
            For i = 1 To acikFormSayisi
                If acikForm(i).Tag = 700 Then
                    formFound = True
                    acikForm(i).Show()
                    aktifForm = acikForm(i)
                    aktifForm.Width = anaEkran.Width
                    aktifForm.Height = anaEkran.Height
                Else
                    acikForm(i).Hide()
                End If
            Next
            If formFound = False Then
                objFrm = New frmDatabase()
                objFrm.TopLevel = False
                objFrm.Show()
                anaEkran.Controls.Add(objFrm)
                acikFormSayisi = acikFormSayisi + 1
                ReDim Preserve acikForm(acikFormSayisi)
                acikForm(acikFormSayisi) = objFrm
                aktifForm = objFrm
                objFrm.Width = anaEkran.Width
                objFrm.Height = anaEkran.Height
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Switches the application language: loads the chosen language, refills lang, swaps the
    ''' DevExpress localizers and relabels every screen through SetStrings.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim selNewLang As Integer

        ' Skipped during Load and during the revert below, when the index is changed by code.
        If Not frmLoading Then
            Cursor = Cursors.WaitCursor
            ' Converts the zero-based index back to the 1-based language number, so "English" at
            ' index 1 becomes 2.
            selNewLang = ComboBox1.SelectedIndex + 1
            ' SetLanguage reports failure through the shared cmError flag, so the flag is cleared
            ' first and a value left from an earlier call is not read.
            cmError = False
            Call SetLanguage(selNewLang)

            ' On failure the message uses the current lang strings, and the combo is put back on
            ' the previous defLang with frmLoading raised so the reset does not re-enter this
            ' handler.
            If cmError = True Then
                Me.Cursor = System.Windows.Forms.Cursors.Default()
                MsgBox(lang(32), MsgBoxStyle.Exclamation, "Error")
                frmLoading = True
                ComboBox1.SelectedIndex = defLang - 1
                frmLoading = False
                Exit Sub
            End If
            ' defLang is updated only after SetLanguage succeeded.
            defLang = selNewLang
            ' A value of 0 arises only when SelectedIndex is -1, i.e. no item is selected; the
            ' application then ends.
            If defLang = 0 Then
                MsgBox("Language error. Software will be closed !", MsgBoxStyle.Exclamation, "Error")
                End
            Else
                ' GetMaxLangStrID gives the size of the lang array; a count of 0 ends the
                ' application.
                langCount = GetMaxLangStrID()

                If langCount = 0 Then
                    MsgBox("Language error. Software will be closed !", MsgBoxStyle.Exclamation, "Error")
                    End
                End If

                ' ReDim without Preserve clears every entry of lang, so LoadLanguage must refill
                ' it before SetStrings reads it.
                ReDim lang(langCount)


                ''' Dil dosyasını yükle ve dilleri sıfırla
                If Not LoadLanguage(defLang) Then
                    ' A False result from LoadLanguage leaves lang cleared, so the application
                    ' ends rather than showing blank captions.
                    MsgBox("Language error. Software will be closed !", MsgBoxStyle.Exclamation, "Error")
                    End
                End If
            End If

            ' Language 1 installs the custom localizers for the DevExpress grid, print preview and
            ' editors; any other language restores the library's built-in default localizers.
            If defLang = 1 Then
                DevExpress.XtraGrid.Localization.GridLocalizer.Active = New MyGridLocalizer
                DevExpress.XtraPrinting.Localization.PreviewLocalizer.Active = New MyPrintLocalizer
                DevExpress.XtraEditors.Controls.Localizer.Active = New MyEditorLocalizer
            Else
                DevExpress.XtraGrid.Localization.GridLocalizer.Active = DevExpress.XtraGrid.Localization.GridLocalizer.CreateDefaultLocalizer
                DevExpress.XtraPrinting.Localization.PreviewLocalizer.Active = DevExpress.XtraPrinting.Localization.PreviewLocalizer.CreateDefaultLocalizer
                DevExpress.XtraEditors.Controls.Localizer.Active = DevExpress.XtraEditors.Controls.Localizer.CreateDefaultLocalizer
            End If
            ' Relabels the main form and every registered screen with the newly loaded strings.
            SetStrings()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Shows the about box modally, with the wait cursor while it opens.
    ''' </summary>
    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor()
        frmAboutMe.ShowDialog()
        ' frmAboutMe is the default form instance; disposing it after the modal dialog closes
        ' means the next click builds a fresh instance.
        frmAboutMe.Dispose()
        Me.Cursor = System.Windows.Forms.Cursors.Default()
    End Sub
End Class
