''' <summary>
''' Backdrop form that sets TopMost on the Trial form when it loads and whenever the mouse moves or
''' hovers over it, keeping Trial above other windows.
''' </summary>
Public Class TRIAL_BACK

    Private Sub TRIAL_BACK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error raised while setting Trial's flag is ignored, so loading carries on
        ' regardless.
        On Error Resume Next
        Trial.TopMost = True
    End Sub

    Private Sub TRIAL_BACK_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        On Error Resume Next
        Trial.TopMost = True
    End Sub

    Private Sub TRIAL_BACK_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        On Error Resume Next
        Trial.TopMost = True
    End Sub
End Class
