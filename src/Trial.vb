Public Class Trial

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        End
    End Sub

    Private Sub start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start.Click
        On Error Resume Next
        ' Form2 and Setup count the three days from "lic"; a reinstall keeps the first start date.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\MireDor\IntelligetLock", "lic", Nothing) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\MireDor\IntelligetLock", "lic", Date.Today.ToString("yyyy-MM-dd"))
        End If
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\pa.P CELL", "1-1-1", False)
        Me.Hide()
        TRIAL_BACK.Hide()
    End Sub
End Class
