Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Answers the message boxes a step opens, as the user would: MsgBox is modal, so a step that
''' reaches one would wait for ever.
''' </summary>
Public Module TestMessages

    ''' <summary>
    ''' Runs a step, clicks the button named answer (or OK, where that is the only one) on each
    ''' message box it shows, and returns their texts in order.
    ''' </summary>
    Public Function Answering(ByVal answer As String, ByVal stepToRun As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                    If box.GetType().Name = "MessageBoxForm" AndAlso answered.Add(box) Then
                        shown.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        Dim buttons As List(Of Button) = box.Controls.OfType(Of Button)().ToList()
                        Dim chosen As Button = buttons.Find(Function(b) b.Text = answer)
                        If chosen Is Nothing Then chosen = buttons(0)
                        chosen.PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            stepToRun()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

End Module
