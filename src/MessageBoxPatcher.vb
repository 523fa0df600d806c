''' <summary>
''' Puts the given captions on the buttons of the message box that follows, in order. Under Mono a
''' message box is a form in Application.OpenForms, so a timer started before it opens waits for it,
''' sets its buttons' Text and stops.
''' </summary>
Public Class MessageBoxPatcher
    Private Shared WithEvents timer As New Timer With {.Interval = 10}
    Private Shared captions() As String

    Public Shared Sub PatchMsgBox(ByVal caption As String)
        PatchMsgBox(New String() {caption})
    End Sub

    Public Shared Sub PatchMsgBox(ByVal captions As String())
        MessageBoxPatcher.captions = captions
        timer.Start()
    End Sub

    Private Shared Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each frm As Form In Application.OpenForms
            ' The message box form is nested in the MessageBox class.
            If frm.GetType().DeclaringType Is GetType(MessageBox) Then
                timer.Stop()
                Dim i As Integer = 0
                For Each ctl As Control In frm.Controls
                    If TypeOf ctl Is Button AndAlso i < captions.Length Then
                        ctl.Text = captions(i)
                        i += 1
                    End If
                Next
                Exit For
            End If
        Next
    End Sub
End Class
