Public Class frmDatabase

    Private Sub frmDatabase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Left = 0
        Me.Top = 0

        ' Setting this text raises Label1_TextChanged, which applies the button captions.
        Label1.Text = lang(110)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' frmMain.SetStrings relabels only the label tagged 7070, so the buttons follow it here when
    ''' the language changes.
    ''' </summary>
    Private Sub Label1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        cmdImport.Text = lang(111)
        cmdClose.Text = lang(15)
    End Sub

    Private Sub cmdImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Me.Cursor = Cursors.WaitCursor
        ' frmImportCSV is the default instance. Disposing it after the modal dialog makes the next
        ' import start with an empty form.
        frmImportCSV.ShowDialog()
        frmImportCSV.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Removes this form from the open-form list, found by its Tag of 700 as set in the designer;
    ''' the list is used from index 1, and the last remaining form becomes the active one and is
    ''' shown again.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Dim pozisyon As Integer
        If acikFormSayisi = 1 Then
            acikFormSayisi = 0
            ReDim acikForm(1)
        Else
            pozisyon = 0
            For counter = 1 To acikFormSayisi
                If acikForm(counter).Tag = 700 Then
                    pozisyon = counter
                    Exit For
                End If
            Next

            ' Shifts later entries down one slot over the removed one, clears the old last slot,
            ' and then shrinks the array by one.
            For counter = pozisyon To acikFormSayisi
                If counter < acikFormSayisi Then
                    acikForm(counter) = acikForm(counter + 1)
                Else
                    acikForm(acikFormSayisi) = Nothing
                End If
            Next
            acikFormSayisi = acikFormSayisi - 1
            ReDim Preserve acikForm(acikFormSayisi)
        End If
        If acikFormSayisi > 0 Then
            aktifForm = acikForm(acikFormSayisi)
            acikForm(acikFormSayisi).Show()
        End If
        Me.Close()
    End Sub

End Class
