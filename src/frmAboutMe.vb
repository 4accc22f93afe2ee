''' <summary>
''' Builds its title, program name, version and button captions from the lang table when loaded, and
''' closes on Escape or the close button.
''' </summary>
Public Class frmAboutMe
    Private Sub frmAboutMe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmAboutMe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Me.Text = ChangeString(lang(126), "@", lang(2))
        lblProgramAdi.Text = lang(2)
        lblVersion.Text = String.Format(lang(127) & " : {0}.{1}", _
                      My.Application.Info.Version.Major.ToString, _
                      My.Application.Info.Version.Minor.ToString)
        cmdClose.Text = lang(15)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
