Imports System.Data.SqlClient
Imports System.Management
Imports Microsoft.Win32
Public Class Trialover
    Dim swid As String = ""
    Dim base64encoded As String = 1
    ''' <summary>
    ''' Each tick re-asserts TopMost, so the form keeps returning above other windows even after
    ''' another window takes the foreground.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' End stops the whole process at once, not just this form, so no other form's closing handlers
    ''' run.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        End
    End Sub
    ''' <summary>
    ''' The order matters here: swidcreation fills sysuid and syskey before the background worker
    ''' and check read those text boxes; run first, they would query with empty identifiers.
    ''' </summary>
    Private Sub Trialover_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        swidcreation()
        Me.BackgroundWorker1.RunWorkerAsync()
        check()
    End Sub
    ''' <summary>
    ''' The key is four characters of the baseboard serial followed by four of the processor ID.
    ''' With several processors or boards, only the last one enumerated counts.
    ''' </summary>
    Public Sub swidcreation()
        On Error Resume Next
        Dim uid As String
        Dim pid As String
        ' This local shadows the field of the same name, so the field is reached only through Me.
        Dim swid As String
        Dim syskey As String
        Dim objMOS As ManagementObjectSearcher
        Dim objMOC As ManagementObjectCollection
        Dim objMO As ManagementObject
        objMO = Nothing
        objMOS = New ManagementObjectSearcher("Select * From Win32_processor")
        objMOC = objMOS.Get
        pid = ""
        For Each objMO In objMOC
            pid = objMO("ProcessorID").ToString.Substring(0, 4)

        Next
        Dim moSearch As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_BaseBoard")
        Dim moReturnCollection As ManagementObjectCollection = moSearch.Get()
        Dim objReturn As ManagementObject
        Dim ProcessorId As String = ""
        uid = ""
        For Each objReturn In moReturnCollection
            ' If the serial is shorter than four characters or missing, Substring raises, On Error
            ' Resume Next skips the assignment and uid stays as it was.
            uid = DirectCast(objReturn("SerialNumber"), String).Substring(0, 4)

        Next
        syskey = uid.ToString() & pid.ToString()
        swid = syskey
        Dim swid1 As String = swid
        Me.swid = swid1
        Me.sysuid.Text = Me.swid
        enco()

    End Sub
    ''' <summary>
    ''' The replacements run in sequence, so they chain: T becomes H and then J, and X becomes S and
    ''' then J. P becomes A only after the A-to-Z pass, so it stays A.
    ''' </summary>
    Public Sub enco()
        On Error Resume Next
        Dim strEncoded As String ''Stores encoded string
        Dim palin As String
        palin = Me.swid
        palin = palin.Replace("=", "N")
        palin = palin.Replace("T", "H")
        palin = palin.Replace("E", "I")
        palin = palin.Replace("K", "N")
        palin = palin.Replace("Q", "K")
        palin = palin.Replace("D", "G")
        palin = palin.Replace("X", "S")
        palin = palin.Replace("A", "Z")
        palin = palin.Replace("L", "B")
        palin = palin.Replace("C", "G")
        palin = palin.Replace("F", "I")
        palin = palin.Replace("H", "J")
        palin = palin.Replace("M", "L")
        palin = palin.Replace("P", "A")
        palin = palin.Replace("S", "J")
        ' The substituted text is shown in syskey, and both activation lookups later read it from
        ' that control rather than from a field.
        Me.syskey.Text = palin
        Dim byt() As Byte
        byt = System.Text.Encoding.ASCII.GetBytes(palin)
        ' Eight ASCII bytes encode to twelve Base64 characters, the last being "=" padding. The
        ' fourth group below is then empty, giving "xxxx-xxxx-xxxx-". With fewer than twelve
        ' characters, Substring raises and base64encoded keeps its old value.
        strEncoded = Convert.ToBase64String(byt)
        Dim strInput As String = strEncoded
        Dim b As String = strEncoded
        Me.base64encoded = b.Substring(0, 4) + "-" + b.Substring(4, 4) + "-" + b.Substring(8, 4) + "-" + b.Substring(12, b.Length - 12)

    End Sub

    ''' <summary>
    ''' This looks up the record by the raw hardware key shown in sysuid. If no row exists, the read
    ''' raises and is skipped; activation stays Nothing, which does not equal "1", so nothing is
    ''' written.
    ''' </summary>
    Public Function check() As Boolean
        On Error Resume Next

        If My.Computer.Network.IsAvailable = True Then

            Dim SQLcon As New SqlConnection
            SQLcon.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings("intelliActivation").ConnectionString

            Dim sc As New SqlCommand
            sc.Connection = SQLcon

            Dim activation As String
            sc.CommandText = "select activation_status from Activation where sys_id = @sys_id"
            sc.Parameters.AddWithValue("@sys_id", Me.sysuid.Text)
            SQLcon.Open()
            Dim reader As SqlDataReader
            reader = sc.ExecuteReader
            reader.Read()
            activation = reader("activation_status")
            ' On activation, the license code is rebuilt from syskey in the same grouped Base64
            ' form that enco produces, stored under HKLM, and then End terminates the process. For
            ' that reason the Close below runs only when the record is not activated.
            If (activation = "1") Then

                Dim lic As String
                Dim strEncoded As String ''Stores encoded string
                Dim palin As String
                palin = Me.syskey.Text
                Dim byt() As Byte
                byt = System.Text.Encoding.ASCII.GetBytes(palin)
                strEncoded = Convert.ToBase64String(byt)
                Dim strInput As String = strEncoded
                Dim b As String = strEncoded
                lic = b.Substring(0, 4) + "-" + b.Substring(4, 4) + "-" + b.Substring(8, 4) + "-" + b.Substring(12, b.Length - 12)

                Me.base64encoded = lic

                Dim licresm As RegistryKey
                ' CreateSubKey opens the key if it exists and creates it otherwise. Under HKLM
                ' this needs write access to the machine hive; a failure is skipped silently.
                licresm = Registry.LocalMachine.CreateSubKey("Software\MireDor\IntelligetLock")
                licresm.SetValue("licode", lic)
                MsgBox("Thank you for activating Intelligent Lock. Please restart the software")
                End
            End If
            SQLcon.Close()
        Else

            Exit Function
        End If
    End Function

    ''' <summary>
    ''' This performs the same lookup as check but matches software_no against the substituted key
    ''' in syskey instead of sys_id. On success it also ends the process without a message.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e1 As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        On Error Resume Next
        If My.Computer.Network.IsAvailable = True Then

            Dim SQLcon As New SqlConnection
            SQLcon.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings("intelliActivation").ConnectionString

            Dim sc As New SqlCommand
            sc.Connection = SQLcon

            Dim activation As String
            sc.CommandText = "select activation_status from Activation where software_no = @software_no"
            sc.Parameters.AddWithValue("@software_no", Me.syskey.Text)
            SQLcon.Open()
            Dim reader As SqlDataReader
            reader = sc.ExecuteReader
            reader.Read()
            activation = reader("activation_status")
            If (activation = "1") Then

                Dim lic As String
                Dim strEncoded As String ''Stores encoded string
                Dim palin As String
                palin = Me.syskey.Text
                Dim byt() As Byte
                byt = System.Text.Encoding.ASCII.GetBytes(palin)
                strEncoded = Convert.ToBase64String(byt)
                Dim strInput As String = strEncoded
                Dim b As String = strEncoded
                lic = b.Substring(0, 4) + "-" + b.Substring(4, 4) + "-" + b.Substring(8, 4) + "-" + b.Substring(12, b.Length - 12)

                Me.base64encoded = lic

                Dim licresm As RegistryKey
                licresm = Registry.LocalMachine.CreateSubKey("Software\MireDor\IntelligetLock")
                licresm.SetValue("licode", lic)
                End
            Else

            End If
            SQLcon.Close()
        Else

            Exit Sub
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        On Error Resume Next
        Dim loc As String
        ' The contents of this file choose which purchase page opens. Only an exact match,
        ' including the two trailing spaces, selects the first page.
        loc = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\location.P CELL")
        If loc = "India  " Then
            System.Diagnostics.Process.Start("https://www.payupaisa.com/store/buy/qualetrasolutions")
        Else

            System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        End If

        ' After the browser opens, this form and the default instances of TRIAL_BACK and Form2 are
        ' minimised so the page is visible.
        Me.WindowState = FormWindowState.Minimized

        TRIAL_BACK.WindowState = FormWindowState.Minimized
        Form2.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Panel12_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel12.Paint

    End Sub
End Class
