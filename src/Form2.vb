Imports System.Management
Imports System.Data.SqlClient


''' <summary>
''' Builds a machine identifier from the first four characters of the baseboard serial number and of
''' the processor ID, scrambles it into a dashed Base64 activation string shown to the user, and
''' checks a stored licence code against the scrambled identifier. It then reads a stored date: when
''' more than three days have passed, or the date is in the future, and no valid licence was found,
''' it shows the trial-over forms and hides itself. Otherwise it starts Timer1, which reads a state
''' file and opens the trial or setup form. swidcreation must run before deco, because deco compares
''' against syskey, which enco fills. In parallel, a background worker asks a database for the
''' highest update number.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Raw identifier, set by swidcreation and read by enco.
    ''' </summary>
    Dim swid As String = ""
    ''' <summary>
    ''' Receives the dashed activation string from enco; the initial 1 is converted to the string
    ''' "1".
    ''' </summary>
    Dim base64encoded As String = 1

    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Any failing step, such as a missing registry value, is skipped and loading continues.
        On Error Resume Next

        ' The update check runs on a worker thread, so loading does not wait for the database.
        Me.BackgroundWorker1.RunWorkerAsync()


        Dim val2 As System.Object
        val2 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\MireDor\IntelligetLock", "licode", Nothing)
        Dim code As String = val2
        ' Must come before deco, because enco (called from here) fills syskey, which deco compares
        ' against.
        swidcreation()
        deco(code)

        Dim val4 As System.Object
        val4 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\MireDor\IntelligetLock", "lic", Nothing)
        Dim dayst As Date = val4
        ' str keeps the raw registry value so that a missing entry can be detected below.
        Dim str As String = val4
        Dim today As Date = Date.Today
        Dim span As TimeSpan = today.Subtract(dayst)
        ' diff is a string; the comparison below converts it back to a number.
        Dim diff As String = span.TotalDays.ToString

        If str = Nothing Then
            Timer1.Enabled = True

        Else
            ' If the stored date is five days ago, diff is 5 and the trial is over; if it is one
            ' day ahead, diff is -1, which also counts as over.
            If diff > 3 Or diff < 0 Then

                ' ok.Text is "ok" only when deco found a matching licence code.
                If ok.Text <> "ok" Then
                    Trialover.Visible = True
                    TRIAL_BACK.Visible = True
                    Me.Visible = False
                Else
                    Timer1.Enabled = True
                End If


            Else
                Timer1.Enabled = True

            End If

        End If

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Try

            ' The file's content selects the state; if the file is missing, the read throws and
            ' the Catch block handles it.
            Dim x As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\pa.P CELL")
            If x = "0-0-0" Then
                TRIAL_BACK.Visible = True
                Trial.Visible = True
                Me.Visible = False
            ElseIf x = "1-1-1" Then
                Setup.Visible = True
                Close()

            End If

            ' The form also closes when TextBox1 holds exactly the file's content.
            If TextBox1.Text = x Then
                Setup.Visible = True

                Close()
            End If


        Catch
            ' Disabling the timer first stops the message from repeating on every tick.
            Timer1.Enabled = False
            MsgBox("Please reinstall the application")
            Close()
        End Try

    End Sub
    Public Sub swidcreation()
        On Error Resume Next
        Dim wmiMgmtClassProc As ManagementClass = New ManagementClass("Win32_processor")
        Dim wmiMgmtObjProcs As ManagementObjectCollection = Nothing

        'get processor collection
        Dim wmiMgmtProcSearcher As ManagementObjectSearcher = New ManagementObjectSearcher("Select * From Win32_processor")
        wmiMgmtObjProcs = wmiMgmtProcSearcher.Get()

        Dim processor, basbrd, stas, swidValue As String
        processor = ""
        Dim processorProp As ManagementObject
        ' With several processors, the last one wins; an ID shorter than four characters makes
        ' Substring throw, and that assignment is skipped.
        For Each processorProp In wmiMgmtObjProcs
            processor = processorProp("ProcessorID").ToString.Substring(0, 4)
        Next

        Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_BaseBoard")
        Dim baseboards As ManagementObjectCollection = searcher.Get()

        stas = ""
        basbrd = ""
        Dim baseboard As ManagementObject
        For Each baseboard In baseboards
            basbrd = baseboard("SerialNumber").ToString.Substring(0, 4)
        Next

        ' For example, baseboard part "1234" and processor part "5678" give "12345678".
        stas = basbrd.ToString & processor.ToString
        swidValue = stas
        Dim g As String
        g = swidValue
        swid = g

        pc_no.Text = swid
        enco()
    End Sub
    Public Sub enco()
        On Error Resume Next
        Dim data As String = swid
        Dim k As String
        Dim str As String
        ' Replacements run in sequence, so a character written by an earlier step can be changed
        ' by a later one, for example T becomes H and then J.
        data = data.Replace("=", "N")
        data = data.Replace("T", "H")
        data = data.Replace("E", "I")
        data = data.Replace("K", "N")
        data = data.Replace("Q", "K")
        data = data.Replace("D", "G")
        data = data.Replace("X", "S")
        data = data.Replace("A", "Z")
        data = data.Replace("L", "B")
        data = data.Replace("C", "G")
        data = data.Replace("F", "I")
        data = data.Replace("H", "J")
        data = data.Replace("M", "L")
        data = data.Replace("P", "A")
        data = data.Replace("S", "J")

        Me.syskey.Text = data
        Dim binaryData As Byte() = System.Text.Encoding.ASCII.GetBytes(data)
        str = System.Convert.ToBase64String(binaryData)

        Dim enclen As String = str
        enclen = enclen.Length
        ' An 8-character syskey encodes to 12 Base64 characters, so the last group is empty and k
        ' ends with a dash.
        k = str.Substring(0, 4) + "-" + str.Substring(4, 4) + "-" + str.Substring(8, 4) + "-" + str.Substring(12, enclen - 12)


        base64encoded = k
        act.Text = k
    End Sub
    Public Sub deco(ByVal d As String)
        On Error Resume Next
        ' Dashes are removed before reversing the substitutions and decoding the Base64.
        Dim enc As String = d.Replace("-", "")
        enc = enc.Replace("N", "=")
        enc = enc.Replace("H", "T")
        enc = enc.Replace("I", "E")
        enc = enc.Replace("N", "K")
        enc = enc.Replace("K", "Q")
        enc = enc.Replace("G", "D")
        enc = enc.Replace("S", "X")
        enc = enc.Replace("Z", "A")
        enc = enc.Replace("B", "L")
        enc = enc.Replace("G", "C")
        enc = enc.Replace("I", "F")
        enc = enc.Replace("J", "H")
        enc = enc.Replace("L", "M")
        enc = enc.Replace("A", "P")

        Dim dbinaryData As Byte() = System.Convert.FromBase64String(enc)
        Dim decodedString As String = System.Text.Encoding.ASCII.GetString(dbinaryData)

        ' A match sets the ok label that Form2_Load checks; either branch rewrites the same marker
        ' file with a different value.
        If decodedString = syskey.Text Then

            ok.Text = "ok"
            My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\rty.P CELL", "cvd", False)
        Else

            My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\rty.P CELL", "gft", False)


        End If


    End Sub

    ''' <summary>
    ''' End terminates the whole application at once.
    ''' </summary>
    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click
        End

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim v As String
        ' The database is contacted only when a network is available.
        If My.Computer.Network.IsAvailable Then
            Dim con As New SqlConnection
            con.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings("intelliActivation").ConnectionString

            Dim cmd As New SqlCommand()
            cmd.Connection = con
            cmd.CommandText = "select max(number) from [update]"

            con.Open()

            v = cmd.ExecuteScalar.ToString
            con.Close()
            ' Val compares the values as numbers, so "12" counts as newer than "9".
            If Val(v) > Val(App_ver.Text) Then
                Dim dialres As DialogResult = MessageBox.Show("A new version of this software is now available.Do you want to download it now ?", "Update Available", MessageBoxButtons.YesNoCancel)
                ' Cancel and No both leave without any action.
                If dialres = DialogResult.Cancel Then
                ElseIf dialres = DialogResult.No Then
                ElseIf dialres = DialogResult.Yes Then
                    System.Diagnostics.Process.Start("https://downloads.example/intelligentlock/Intelligentlockupdate.msi")
                End If
            End If

        End If
    End Sub

    Private Sub pc_no_Click(sender As System.Object, e As System.EventArgs) Handles pc_no.Click

    End Sub
End Class
