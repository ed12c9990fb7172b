''' <summary>
''' On a click of buy, opens one of two store pages in the browser, chosen by the location text the
''' program saved.
''' </summary>
Public Class Buynow

    Private Sub buy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buy.Click
        On Error Resume Next
        Dim lonc As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\location.P CELL")
        ' The text must match exactly, including both trailing spaces; an unreadable file leaves
        ' lonc Nothing, so the other page opens.
        If lonc = "India  " Then
            System.Diagnostics.Process.Start("https://www.payupaisa.com/store/buy/miredor")
        Else
            System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        End If
    End Sub
End Class
